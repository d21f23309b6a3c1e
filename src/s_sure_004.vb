'Sure : s_sure_004
Public Class s_sure_004
End Class
