'Sure : s_sure_013
Public Class s_sure_013
End Class
