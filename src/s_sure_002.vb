'Sure : s_sure_002
Public Class s_sure_002
End Class
