'Sure : s_sure_031
Public Class s_sure_031
End Class
