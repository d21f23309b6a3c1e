'Sure : s_sure_113
Public Class s_sure_113
End Class
