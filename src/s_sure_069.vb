'Sure : s_sure_069
Public Class s_sure_069
End Class
