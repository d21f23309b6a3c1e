'Sure : s_sure_012
Public Class s_sure_012
End Class
