'Sure : s_sure_078
Public Class s_sure_078
End Class
