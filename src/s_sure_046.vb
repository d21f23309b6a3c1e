'Sure : s_sure_046
Public Class s_sure_046
End Class
