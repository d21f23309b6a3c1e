'Sure : s_sure_087
Public Class s_sure_087
End Class
