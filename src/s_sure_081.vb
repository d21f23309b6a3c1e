'Sure : s_sure_081
Public Class s_sure_081
End Class
