'Sure : s_sure_020
Public Class s_sure_020
End Class
