'Sure : s_sure_072
Public Class s_sure_072
End Class
