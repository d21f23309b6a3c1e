'Sure : s_sure_054
Public Class s_sure_054
End Class
