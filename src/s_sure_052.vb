'Sure : s_sure_052
Public Class s_sure_052
End Class
