'Sure : s_sure_096
Public Class s_sure_096
End Class
