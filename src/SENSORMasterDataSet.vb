Partial Public Class SENSORMASTER
End Class
