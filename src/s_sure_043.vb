'Sure : s_sure_043
Public Class s_sure_043
End Class
