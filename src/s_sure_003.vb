'Sure : s_sure_003
Public Class s_sure_003
End Class
