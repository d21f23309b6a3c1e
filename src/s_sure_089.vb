'Sure : s_sure_089
Public Class s_sure_089
End Class
