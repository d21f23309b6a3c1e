'Sure : s_sure_050
Public Class s_sure_050
End Class
