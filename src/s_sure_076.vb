'Sure : s_sure_076
Public Class s_sure_076
End Class
