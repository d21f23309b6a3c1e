'Sure : s_sure_026
Public Class s_sure_026
End Class
