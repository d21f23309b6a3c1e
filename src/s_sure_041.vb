'Sure : s_sure_041
Public Class s_sure_041
End Class
