'Sure : s_sure_042
Public Class s_sure_042
End Class
