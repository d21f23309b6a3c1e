'Sure : s_sure_021
Public Class s_sure_021
End Class
