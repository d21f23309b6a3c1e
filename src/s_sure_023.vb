'Sure : s_sure_023
Public Class s_sure_023
End Class
