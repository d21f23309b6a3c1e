'Sure : s_sure_017
Public Class s_sure_017
End Class
