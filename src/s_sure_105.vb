'Sure : s_sure_105
Public Class s_sure_105
End Class
