'Sure : s_sure_059
Public Class s_sure_059
End Class
