' Stand-in for the commercial Softgroup.NetResize layout component: it holds what the form
' sets, checks no licence and resizes nothing.
Imports System.ComponentModel

Namespace Global.Softgroup.NetResize

    Public Class NetResize
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ParentControl As Control
        Public Property MinimumSize As Size

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class License
        Public Shared Property LicenseName As String
        Public Shared Property LicenseUser As String
        Public Shared Property LicenseKey As String
    End Class
End Namespace
