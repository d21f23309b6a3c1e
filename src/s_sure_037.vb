'Sure : s_sure_037
Public Class s_sure_037
End Class
