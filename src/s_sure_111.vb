'Sure : s_sure_111
Public Class s_sure_111
End Class
