' A plain stand-in for the DevExpress look-and-feel component; not the real thing. It keeps the skin name and draws nothing.
Imports System.ComponentModel

Namespace DevExpress.LookAndFeel

    Public Class DefaultLookAndFeel
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class

    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
    End Class

End Namespace
