'Sure : s_sure_061
Public Class s_sure_061
End Class
