'Sure : s_sure_099
Public Class s_sure_099
End Class
