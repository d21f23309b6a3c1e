'Sure : s_sure_011
Public Class s_sure_011
End Class
