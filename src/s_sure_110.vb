'Sure : s_sure_110
Public Class s_sure_110
End Class
