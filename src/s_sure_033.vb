'Sure : s_sure_033
Public Class s_sure_033
End Class
