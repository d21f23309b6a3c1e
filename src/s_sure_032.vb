'Sure : s_sure_032
Public Class s_sure_032
End Class
