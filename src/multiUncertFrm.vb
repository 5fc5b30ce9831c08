''' <summary>
''' Shows a transient form that hides itself five seconds after each activation, on a mouse press
''' over its panel, label or text, or on losing focus. Activation removes the tick handler before
''' adding it back, so the handler is attached only once. Every hide path stops the timer first.
''' </summary>
Public Class multiUncertFrm
    Private tim As New Timer

    Private Sub multiUncertFrm_Load(sender As Object, e As EventArgs) Handles Me.Activated
        tim.Interval = 5000
        RemoveHandler tim.Tick, AddressOf multiUncertFrm_Click
        AddHandler tim.Tick, AddressOf multiUncertFrm_Click
        tim.Start()
    End Sub

    Private Sub multiUncertFrm_Click(sender As Object, e As EventArgs) Handles Panel1.MouseDown, Label2.MouseDown, uncertTxt.MouseDown
        tim.Stop()
        Me.Hide()
    End Sub

    Private Sub multiUncertFrm_Leave(sender As Object, e As EventArgs) Handles Me.LostFocus
        tim.Stop()
        Me.Hide()
    End Sub
End Class
