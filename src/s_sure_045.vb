'Sure : s_sure_045
Public Class s_sure_045
End Class
