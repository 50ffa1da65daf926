' Stores the ContextOutbound passed to the constructor in a private field.
Imports System.Data.Entity

Partial Public Class TobOutboundOrdersDao

    Private Context As ContextOutbound
    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    Private Property o

End Class
