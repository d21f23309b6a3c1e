'Sure : s_sure_015
Public Class s_sure_015
End Class
