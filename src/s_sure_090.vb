'Sure : s_sure_090
Public Class s_sure_090
End Class
