'Sure : s_sure_106
Public Class s_sure_106
End Class
