' Design-time editor named by LEDClock's Editor attribute; it adds nothing to the run-time control.
Public Class LEDTypeEditor
    Inherits System.Drawing.Design.UITypeEditor
End Class
