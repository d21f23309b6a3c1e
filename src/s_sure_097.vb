'Sure : s_sure_097
Public Class s_sure_097
End Class
