'Sure : s_sure_068
Public Class s_sure_068
End Class
