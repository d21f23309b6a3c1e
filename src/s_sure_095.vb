'Sure : s_sure_095
Public Class s_sure_095
End Class
