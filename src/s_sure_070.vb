'Sure : s_sure_070
Public Class s_sure_070
End Class
