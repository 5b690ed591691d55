Imports System.Windows.Forms
Imports Xunit

Public Class StartTests
    <Fact>
    Public Sub RunOpensCalibratorFormAndSavesSettingsWhenItCloses()
        Dim shown As Form = Nothing
        Dim saved = False
        AddHandler Global.My.Settings.SettingsSaving, Sub() saved = True
        Dim closeShown As EventHandler = Sub()
                                             ' The Nothing check limits this to the first idle
                                             ' tick, and closing the form Run displayed ends its
                                             ' message loop.
                                             If shown Is Nothing AndAlso Application.OpenForms.Count > 0 Then
                                                 shown = Application.OpenForms(0)
                                                 shown.Close()
                                             End If
                                         End Sub
        ' Idle fires only after Run's loop starts waiting, so the form is already open.
        AddHandler Application.Idle, closeShown
        Try
            Global.My.Application.Run(New String() {})
        Finally
            ' Unhooking in Finally stops later tests' forms being closed, even if Run throws.
            RemoveHandler Application.Idle, closeShown
        End Try
        Assert.IsType(Of CalibratorForm)(shown)
        Assert.True(saved)
    End Sub
End Class
