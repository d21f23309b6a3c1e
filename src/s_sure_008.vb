'Sure : s_sure_008
Public Class s_sure_008
End Class
