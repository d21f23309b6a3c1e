'Sure : s_sure_102
Public Class s_sure_102
End Class
