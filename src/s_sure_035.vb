'Sure : s_sure_035
Public Class s_sure_035
End Class
