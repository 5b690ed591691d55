''' <summary>
''' An empty Windows Forms window whose constructor only sets its caption.
''' </summary>
Friend Class CalibratorForm
    Inherits Global.System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Calibrator"
    End Sub
End Class
