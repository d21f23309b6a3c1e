'Sure : s_sure_062
Public Class s_sure_062
End Class
