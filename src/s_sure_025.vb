'Sure : s_sure_025
Public Class s_sure_025
End Class
