'Sure : s_sure_029
Public Class s_sure_029
End Class
