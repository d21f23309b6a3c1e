'Sure : s_sure_100
Public Class s_sure_100
End Class
