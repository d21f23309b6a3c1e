'Sure : s_sure_107
Public Class s_sure_107
End Class
