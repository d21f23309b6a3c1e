'Sure : s_sure_080
Public Class s_sure_080
End Class
