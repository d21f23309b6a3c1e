'Sure : s_sure_010
Public Class s_sure_010
End Class
