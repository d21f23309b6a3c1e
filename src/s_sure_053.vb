'Sure : s_sure_053
Public Class s_sure_053
End Class
