'Sure : s_sure_038
Public Class s_sure_038
End Class
