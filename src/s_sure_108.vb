'Sure : s_sure_108
Public Class s_sure_108
End Class
