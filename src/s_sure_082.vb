'Sure : s_sure_082
Public Class s_sure_082
End Class
