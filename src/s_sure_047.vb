'Sure : s_sure_047
Public Class s_sure_047
End Class
