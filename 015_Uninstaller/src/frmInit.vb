''' <summary>
''' Form whose constructor only builds the designer-made controls.
''' </summary>
Public Class frmInit

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
