''' <summary>
''' Starts ItmeEmpInfo with Application.Run as the program does; after half a second a timer records
''' the clock label, the images on buttons and labels, and whether any grid button is on, then
''' clicks close so Run returns.
''' </summary>
Public Class StartTest
    ''' <summary>The program runs the form as its start; the close button ends the run.</summary>
    <Fact>
    Public Sub StartShowsTheWindowWithItsImagesClockAndGridButtonsOff()
        Dim form As New ItmeEmpInfo()
        Dim clock As String = Nothing
        Dim images As Integer
        Dim gridButtonsOn As Boolean = True
        Dim closer As New Timer() With {.Interval = 500}
        AddHandler closer.Tick, Sub()
                                    closer.Stop()
                                    clock = form.lblDate.Text
                                    ' Only controls placed directly on the form are counted, not
                                    ' those inside containers.
                                    images = form.Controls.OfType(Of ButtonBase)().Count(Function(b) b.Image IsNot Nothing) + _
                                        form.Controls.OfType(Of Label)().Count(Function(l) l.Image IsNot Nothing)
                                    gridButtonsOn = {form.butGridSave, form.butGridUpdate, form.butGridRemove, form.butGridEmpSave, _
                                        form.butGridEmpUpdate, form.butGridEmpRemove}.Any(Function(b) b.Enabled)
                                    form.butClose.PerformClick()
                                End Sub
        closer.Start()
        Application.Run(form)

        Assert.True(form.IsDisposed)
        Assert.Equal(29, images)
        Assert.NotNull(form.BackgroundImage)
        ' The clock text must parse as a time within the last minute.
        Assert.InRange(Date.Parse(clock), Date.Now.AddMinutes(-1), Date.Now)
        Assert.False(gridButtonsOn)
    End Sub
End Class
