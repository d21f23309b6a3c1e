'Sure : s_sure_065
Public Class s_sure_065
End Class
