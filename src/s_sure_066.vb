'Sure : s_sure_066
Public Class s_sure_066
End Class
