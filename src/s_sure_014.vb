'Sure : s_sure_014
Public Class s_sure_014
End Class
