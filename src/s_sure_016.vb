'Sure : s_sure_016
Public Class s_sure_016
End Class
