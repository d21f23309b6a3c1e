'Sure : s_sure_064
Public Class s_sure_064
End Class
