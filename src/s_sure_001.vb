'Sure : s_sure_001
Public Class s_sure_001
End Class
