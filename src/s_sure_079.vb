'Sure : s_sure_079
Public Class s_sure_079
End Class
