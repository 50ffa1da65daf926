Partial Public Class TobOutboundOrdersDao
End Class
