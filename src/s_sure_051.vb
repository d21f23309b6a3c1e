'Sure : s_sure_051
Public Class s_sure_051
End Class
