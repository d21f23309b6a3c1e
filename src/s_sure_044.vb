'Sure : s_sure_044
Public Class s_sure_044
End Class
