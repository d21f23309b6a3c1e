'Sure : s_sure_101
Public Class s_sure_101
End Class
