'Sure : s_sure_024
Public Class s_sure_024
End Class
