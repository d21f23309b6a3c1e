'Sure : s_sure_112
Public Class s_sure_112
End Class
