'Sure : s_sure_103
Public Class s_sure_103
End Class
