'Sure : s_sure_039
Public Class s_sure_039
End Class
