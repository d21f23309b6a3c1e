'Sure : s_sure_006
Public Class s_sure_006
End Class
