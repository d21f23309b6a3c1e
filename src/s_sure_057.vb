'Sure : s_sure_057
Public Class s_sure_057
End Class
