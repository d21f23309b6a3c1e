'Sure : s_sure_088
Public Class s_sure_088
End Class
