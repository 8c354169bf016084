Public Class UCSonderpreise
End Class
