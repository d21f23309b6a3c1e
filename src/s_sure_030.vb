'Sure : s_sure_030
Public Class s_sure_030
End Class
