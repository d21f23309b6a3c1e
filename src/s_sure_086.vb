'Sure : s_sure_086
Public Class s_sure_086
End Class
