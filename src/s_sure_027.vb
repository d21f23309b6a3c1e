'Sure : s_sure_027
Public Class s_sure_027
End Class
