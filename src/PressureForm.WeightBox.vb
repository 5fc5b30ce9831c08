' Partial form class that declares a menu item and a nested Label subclass preset to show white,
' centered, 8-point text.
Partial Public Class PressureForm
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    Friend WithEvents AboutPelvoNorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Public Class WeightBox
        Inherits Label
        Sub New()
            ForeColor = Color.White
            ' Without AutoSize the label keeps whatever size callers assign, and centers its text
            ' inside it.
            AutoSize = False
            TextAlign = ContentAlignment.MiddleCenter
            Font = New System.Drawing.Font("Microsoft Sans Serif", 8)
        End Sub
    End Class

#End Region
End Class
