'Sure : s_sure_022
Public Class s_sure_022
End Class
