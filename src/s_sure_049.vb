'Sure : s_sure_049
Public Class s_sure_049
End Class
