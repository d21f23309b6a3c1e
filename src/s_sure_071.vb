'Sure : s_sure_071
Public Class s_sure_071
End Class
