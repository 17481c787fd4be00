' A plain stand-in for the DevExpress XtraEditors form and its appearance settings, built on Windows Forms; not the real thing.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    Public Class XtraForm
        Inherits Form

        Public ReadOnly Property Appearance As New Utils.AppearanceObject
    End Class

End Namespace

Namespace DevExpress.Utils

    ' Kept only: the designers set it, nothing reads it back.
    Public Class AppearanceObject
        Public Property Font As Font
        Public ReadOnly Property Options As New AppearanceOptions
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
    End Class

End Namespace
