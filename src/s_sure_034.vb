'Sure : s_sure_034
Public Class s_sure_034
End Class
