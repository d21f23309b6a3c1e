'Sure : s_sure_019
Public Class s_sure_019
End Class
