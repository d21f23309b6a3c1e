'Sure : s_sure_084
Public Class s_sure_084
End Class
