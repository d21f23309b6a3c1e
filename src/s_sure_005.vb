'Sure : s_sure_005
Public Class s_sure_005
End Class
