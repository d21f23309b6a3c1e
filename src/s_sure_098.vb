'Sure : s_sure_098
Public Class s_sure_098
End Class
