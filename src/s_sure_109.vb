'Sure : s_sure_109
Public Class s_sure_109
End Class
