'Sure : s_sure_092
Public Class s_sure_092
End Class
