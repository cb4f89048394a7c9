''' <summary>The rules that the jobs rest on.</summary>
<Collection("Station")>
Public Class RuleTests
    Private ReadOnly Wago As Controller

    Public Sub New(wago As Controller)
        Me.Wago = wago
        ' Restores the default inputs on the shared controller, so no test sees the coils or fault
        ' code that another test left.
        wago.SetState(Controller.Inputs)
    End Sub

    <Fact>
    Public Sub EachFaultCodeShowsItsMessageAndNoFaultHidesIt()
        Dim messages As String() = {"NO AUTO OR MANUAL DETECTED FAULT", "CABLE 1 NOT CONNECTED FAULT",
            "CABLE 2 NOT CONNECTED FAULT", "CABLE 3 NOT CONNECTED FAULT", "CABLE 4 NOT CONNECTED FAULT",
            "TABLE RAISE FAULT", "TABLE LOWER FAULT", "UNKNOWN FAULT"}
        Using form As Main = Open()
            ' Each code from 1 to 8 is written to register 12290 and must show messages(code - 1),
            ' so code 8 gives UNKNOWN FAULT.
            For code As Integer = 1 To 8
                Wago.SetState("1 0 0 0 0 1 1 1 1 0 1", faultCode:=code)
                Dim message As String = messages(code - 1)
                WaitFor(Function() form.lblFault.Text = message)
                Assert.True(form.lblFault.Visible)
            Next
            ' The code stays 8 and only the inputs return to the default, whose last coil is 0, so
            ' the label is hidden by that input rather than by a zero code.
            Wago.SetState(Controller.Inputs, faultCode:=8)
            WaitFor(Function() Not form.lblFault.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub OnlyOneCycleStartLightIsOnAtATime()
        Using form As Main = Open()
            form.btnCycleStartGreenOutput.PerformClick()
            ' Coils 12288 to 12290 are the green, yellow and red lights. Each click turns its own
            ' light on and the other two off.
            Assert.Equal({True, False, False}, Wago.Outputs().Take(3))
            form.btnCycleStartYellowOutput.PerformClick()
            Assert.Equal({False, True, False}, Wago.Outputs().Take(3))
            form.btnCycleStartRedOutput.PerformClick()
            Assert.Equal({False, False, True}, Wago.Outputs().Take(3))
        End Using
    End Sub

    <Fact>
    Public Sub TableUpAndTableDownAreNeverBothOn()
        Using form As Main = Open()
            form.btnTableDownOutput.PerformClick()
            ' Coils 12292 and 12293 are table down and table up. Pressing one clears the other,
            ' and pressing an active one again turns both off.
            Assert.Equal({True, False}, Wago.Outputs().Skip(4).Take(2))
            form.btnTableUpOutput.PerformClick()
            Assert.Equal({False, True}, Wago.Outputs().Skip(4).Take(2))
            form.btnTableDownOutput.PerformClick()
            Assert.Equal({True, False}, Wago.Outputs().Skip(4).Take(2))
            form.btnTableDownOutput.PerformClick()
            Assert.Equal({False, False}, Wago.Outputs().Skip(4).Take(2))
        End Using
    End Sub

    <Fact>
    Public Sub LogDataUncheckedAddsNoRow()
        Using form As Main = Open()
            form.chkLogData.Checked = False
            ' With logging off, the default inputs let coil 12294 drop. The ready input then sets
            ' it again, so a poll has read the load cells without adding a row.
            WaitFor(Function() Not Wago.Outputs()(6))
            Wago.SetState("1 0 0 0 0 1 1 1 1 1 0")
            WaitFor(Function() Wago.Outputs()(6))
            form.btnGetValues.PerformClick()
            Assert.Equal("1000 / 2000", form.txtLoadCell1.Text)
            Assert.Equal(0, form.dgData.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub GetValueIsZeroForAnEmptyOrNonNumericString()
        Using form As New Main()
            ' Neither an empty nor a non-numeric string throws; both give 0.
            Assert.Equal(0.0, form.GetValue(""))
            Assert.Equal(0.0, form.GetValue("abc"))
        End Using
    End Sub
End Class
