'Sure : s_sure_055
Public Class s_sure_055
End Class
