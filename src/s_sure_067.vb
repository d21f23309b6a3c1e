'Sure : s_sure_067
Public Class s_sure_067
End Class
