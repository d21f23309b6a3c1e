'Sure : s_sure_063
Public Class s_sure_063
End Class
