''' <summary>One test a job of the weigh station, run against the stand-in controller.</summary>
<Collection("Station")>
Public Class JobTests
    Private ReadOnly Wago As Controller

    Public Sub New(wago As Controller)
        Me.Wago = wago
        ' Every test of the Station collection shares this controller, so each test first restores
        ' the default inputs, fault code 0 and temperature 0.
        wago.SetState(Controller.Inputs)
    End Sub

    <Fact>
    Public Sub StartOpensTheWindowWithTheGridAndStartsPolling()
        Using form As Main = Open()
            Assert.Equal("Waypoint Crucible Weigh Station", form.Text)
            Assert.NotNull(form.Icon)
            Assert.Equal(61, form.dgData.ColumnCount)
            Assert.Equal("Date/Time", form.dgData.Columns(0).HeaderText)
            Assert.Equal("60", form.dgData.Columns(60).HeaderText)
            Assert.True(form.tmrPLC.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub InputsLightTheirLabelsAndManualModeEnablesTheOutputs()
        ' Fault code 2 maps to the cable 1 message. Set against the second state below, the first
        ' coil is the manual mode input and the second is the auto mode input.
        Wago.SetState("1 0 1 0 1 1 0 1 0 0 1", faultCode:=2)
        Using form As Main = Open()
            ' Labels change only after the poll timer's next read, so the test waits on one label
            ' before checking the rest.
            WaitFor(Function() form.lblCycleStartInput.BackColor = Color.LightGreen)
            Dim lit As Label() = {form.lblManualModeInput, form.lblCycleStartInput, form.lblTableUpInput, form.lblCable1Input, form.lblCable3Input}
            Dim unlit As Label() = {form.lblAutoModeInput, form.lblTableDownInput, form.lblCable2Input, form.lblCable4Input}
            Assert.All(lit, Sub(l) Assert.Equal(Color.LightGreen, l.BackColor))
            Assert.All(unlit, Sub(l) Assert.NotEqual(Color.LightGreen, l.BackColor))
            Assert.True(form.gbManualOutputs.Enabled)
            Assert.True(form.lblFault.Visible)
            Assert.Equal("CABLE 1 NOT CONNECTED FAULT", form.lblFault.Text)

            Wago.SetState("0 1 0 0 0 1 1 1 1 0 0")
            WaitFor(Function() Not form.gbManualOutputs.Enabled)
            Assert.NotEqual(Color.LightGreen, form.lblManualModeInput.BackColor)
            Assert.Equal(Color.LightGreen, form.lblAutoModeInput.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub TemperatureShowsTheFirstRegisterInFahrenheitAndCelsius()
        Using form As Main = Open()
            Wago.SetState(Controller.Inputs, temperature:=235)
            ' Register 12411 holds tenths of a degree Celsius: 235 gives 23.5C, and 23.5 × 9/5 +
            ' 32 = 74.3F.
            WaitFor(Function() form.lblTemp.Text = "74.30F / 23.5C")
        End Using
    End Sub

    <Fact>
    Public Sub ReadyInputWeighsLogsAndSignalsLoadCellsRead()
        ' Only the tenth coil differs from the default inputs. It is the ready input that makes a
        ' poll read the load cells and log a row.
        Wago.SetState("1 0 0 0 0 1 1 1 1 1 0")
        Using form As Main = Open()
            WaitFor(Function() form.dgData.Rows.Count > 0)
            Assert.Equal("1000 / 2000", form.txtLoadCell1.Text)
            Assert.Equal("1590 / 2590", form.txtLoadCell60.Text)
            Assert.Equal(1000.0, form.dgData.Rows(0).Cells(1).Value)
            Assert.Equal(1590.0, form.dgData.Rows(0).Cells(60).Value)
            Assert.IsType(Of DateTime)(form.dgData.Rows(0).Cells(0).Value)
            ' Coil 12294 signals that the load cells were read, and a later poll clears it once
            ' the ready input drops.
            Assert.True(Wago.Outputs()(6))

            Wago.SetState(Controller.Inputs)
            WaitFor(Function() Not Wago.Outputs()(6))
        End Using
    End Sub

    <Fact>
    Public Sub FanButtonWritesItsCoilAndTheDelayTimeAndLightsUp()
        Using form As Main = Open()
            form.btnFanOutput.PerformClick()
            ' Coil 12291 and delay register 12413 are written inside the click, since both are
            ' checked without waiting; the button colour follows on a poll.
            Assert.True(Wago.Outputs()(3))
            Assert.Equal(10US, Wago.DelayTime())
            WaitFor(Function() form.btnFanOutput.BackColor = Color.LightGreen)

            form.btnFanOutput.PerformClick()
            Assert.False(Wago.Outputs()(3))
        End Using
    End Sub

    <Fact>
    Public Sub GetValuesReadsTheLoadCellsNowAndLogsARow()
        Using form As Main = Open()
            ' The read runs inside the click, so the text and the row are checked without waiting
            ' for the timer.
            form.btnGetValues.PerformClick()
            Assert.Equal("1000 / 2000", form.txtLoadCell1.Text)
            Assert.Equal(1, form.dgData.Rows.Count)
            Assert.Equal(1590.0, form.dgData.Rows(0).Cells(60).Value)
        End Using
    End Sub

    <Fact>
    Public Sub ClearResultsEmptiesTheGrid()
        Using form As Main = Open()
            form.btnGetValues.PerformClick()
            form.btnGetValues.PerformClick()
            Assert.Equal(2, form.dgData.Rows.Count)
            form.btnClearResults.PerformClick()
            Assert.Equal(0, form.dgData.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub GetValueReadsTheNumberInAString()
        ' The form is never shown, so its Load does not run and no polling starts.
        Using form As New Main()
            Assert.Equal(12.5, form.GetValue("12.5"))
        End Using
    End Sub
End Class

''' <summary>Connection loss: no controller listens, so every call fails.</summary>
Public Class ConnectionLossTests
    <Fact>
    Public Sub PastTwentyFailuresAMessageShowsOnceAndPollingStops()
        Dim shown As New List(Of String)
        ' The closer ticks on the message loop that WaitFor drives, records the title of every
        ' other open form, such as a message box, and closes it.
        Using form As Main = Open(), closer As New Timer With {.Interval = 50}
            AddHandler closer.Tick, Sub()
                                        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                            shown.Add(box.Text)
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            WaitFor(Function() shown.Count > 0)
            ' Two more seconds of polling must bring no second message.
            Dim until As DateTime = DateTime.Now.AddSeconds(2)
            WaitFor(Function() DateTime.Now > until)
            Assert.Equal({"READ REGISTERS"}, shown)
        End Using
    End Sub
End Class
