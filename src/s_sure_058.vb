'Sure : s_sure_058
Public Class s_sure_058
End Class
