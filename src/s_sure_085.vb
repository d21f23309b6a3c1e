'Sure : s_sure_085
Public Class s_sure_085
End Class
