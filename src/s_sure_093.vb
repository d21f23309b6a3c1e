'Sure : s_sure_093
Public Class s_sure_093
End Class
