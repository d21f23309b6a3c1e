'Sure : s_sure_114
Public Class s_sure_114
End Class
