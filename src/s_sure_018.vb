'Sure : s_sure_018
Public Class s_sure_018
End Class
