'Sure : s_sure_056
Public Class s_sure_056
End Class
