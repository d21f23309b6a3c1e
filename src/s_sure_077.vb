'Sure : s_sure_077
Public Class s_sure_077
End Class
