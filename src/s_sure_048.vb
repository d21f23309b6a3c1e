'Sure : s_sure_048
Public Class s_sure_048
End Class
