'Sure : s_sure_075
Public Class s_sure_075
End Class
