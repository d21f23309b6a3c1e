'Sure : s_sure_036
Public Class s_sure_036
End Class
