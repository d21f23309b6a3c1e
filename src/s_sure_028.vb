'Sure : s_sure_028
Public Class s_sure_028
End Class
