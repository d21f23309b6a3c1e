'Sure : s_sure_083
Public Class s_sure_083
End Class
