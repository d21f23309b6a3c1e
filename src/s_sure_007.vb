'Sure : s_sure_007
Public Class s_sure_007
End Class
