'Sure : s_sure_074
Public Class s_sure_074
End Class
