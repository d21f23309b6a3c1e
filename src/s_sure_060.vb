'Sure : s_sure_060
Public Class s_sure_060
End Class
