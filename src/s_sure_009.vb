'Sure : s_sure_009
Public Class s_sure_009
End Class
