'Sure : s_sure_091
Public Class s_sure_091
End Class
