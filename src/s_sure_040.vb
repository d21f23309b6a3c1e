'Sure : s_sure_040
Public Class s_sure_040
End Class
