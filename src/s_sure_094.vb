'Sure : s_sure_094
Public Class s_sure_094
End Class
