'Sure : s_sure_073
Public Class s_sure_073
End Class
