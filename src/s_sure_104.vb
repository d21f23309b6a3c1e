'Sure : s_sure_104
Public Class s_sure_104
End Class
