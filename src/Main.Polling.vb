' Polls a WAGO controller over Modbus on a timer and shows the results on the form. Main_Load
' zeroes the load-cell buffers, fills the output write buffer, starts the poll timer and sets up a
' 61-column logging grid. Each tick stops the timer, calls the read routines, and then either
' reads load cells or skips them depending on a coil, calling WritePLC in both cases. When logging
' is checked it appends a row, then repaints the screen and restarts the timer. The input flags,
' FaultCode, Temperature1 and the load-cell arrays are shared fields: the read routines write them
' and RefreshScreen only reads them.
Imports WagoModbusNet

Partial Public Class Main

    ''' <summary>
    ''' Copies the shared fields into the controls and never touches the controller, so it shows
    ''' whatever the last poll left behind, including old values once WAGOLIVE has gone false.
    ''' </summary>
    Private Sub RefreshScreen()
        ' Each box shows one load cell as "B / R" for indices 0 to 59, so both arrays must hold at
        ' least 60 elements or this line range throws.
        txtLoadCell1.Text = CStr(LoadCell_B(0)) & " / " & CStr(LoadCell_R(0))
        txtLoadCell2.Text = CStr(LoadCell_B(1)) & " / " & CStr(LoadCell_R(1))
        txtLoadCell3.Text = CStr(LoadCell_B(2)) & " / " & CStr(LoadCell_R(2))
        txtLoadCell4.Text = CStr(LoadCell_B(3)) & " / " & CStr(LoadCell_R(3))
        txtLoadCell5.Text = CStr(LoadCell_B(4)) & " / " & CStr(LoadCell_R(4))
        txtLoadCell6.Text = CStr(LoadCell_B(5)) & " / " & CStr(LoadCell_R(5))
        txtLoadCell7.Text = CStr(LoadCell_B(6)) & " / " & CStr(LoadCell_R(6))
        txtLoadCell8.Text = CStr(LoadCell_B(7)) & " / " & CStr(LoadCell_R(7))
        txtLoadCell9.Text = CStr(LoadCell_B(8)) & " / " & CStr(LoadCell_R(8))
        txtLoadCell10.Text = CStr(LoadCell_B(9)) & " / " & CStr(LoadCell_R(9))
        txtLoadCell11.Text = CStr(LoadCell_B(10)) & " / " & CStr(LoadCell_R(10))
        txtLoadCell12.Text = CStr(LoadCell_B(11)) & " / " & CStr(LoadCell_R(11))
        txtLoadCell13.Text = CStr(LoadCell_B(12)) & " / " & CStr(LoadCell_R(12))
        txtLoadCell14.Text = CStr(LoadCell_B(13)) & " / " & CStr(LoadCell_R(13))
        txtLoadCell15.Text = CStr(LoadCell_B(14)) & " / " & CStr(LoadCell_R(14))
        txtLoadCell16.Text = CStr(LoadCell_B(15)) & " / " & CStr(LoadCell_R(15))
        txtLoadCell17.Text = CStr(LoadCell_B(16)) & " / " & CStr(LoadCell_R(16))
        txtLoadCell18.Text = CStr(LoadCell_B(17)) & " / " & CStr(LoadCell_R(17))
        txtLoadCell19.Text = CStr(LoadCell_B(18)) & " / " & CStr(LoadCell_R(18))
        txtLoadCell20.Text = CStr(LoadCell_B(19)) & " / " & CStr(LoadCell_R(19))
        txtLoadCell21.Text = CStr(LoadCell_B(20)) & " / " & CStr(LoadCell_R(20))
        txtLoadCell22.Text = CStr(LoadCell_B(21)) & " / " & CStr(LoadCell_R(21))
        txtLoadCell23.Text = CStr(LoadCell_B(22)) & " / " & CStr(LoadCell_R(22))
        txtLoadCell24.Text = CStr(LoadCell_B(23)) & " / " & CStr(LoadCell_R(23))
        txtLoadCell25.Text = CStr(LoadCell_B(24)) & " / " & CStr(LoadCell_R(24))
        txtLoadCell26.Text = CStr(LoadCell_B(25)) & " / " & CStr(LoadCell_R(25))
        txtLoadCell27.Text = CStr(LoadCell_B(26)) & " / " & CStr(LoadCell_R(26))
        txtLoadCell28.Text = CStr(LoadCell_B(27)) & " / " & CStr(LoadCell_R(27))
        txtLoadCell29.Text = CStr(LoadCell_B(28)) & " / " & CStr(LoadCell_R(28))
        txtLoadCell30.Text = CStr(LoadCell_B(29)) & " / " & CStr(LoadCell_R(29))
        txtLoadCell31.Text = CStr(LoadCell_B(30)) & " / " & CStr(LoadCell_R(30))
        txtLoadCell32.Text = CStr(LoadCell_B(31)) & " / " & CStr(LoadCell_R(31))
        txtLoadCell33.Text = CStr(LoadCell_B(32)) & " / " & CStr(LoadCell_R(32))
        txtLoadCell34.Text = CStr(LoadCell_B(33)) & " / " & CStr(LoadCell_R(33))
        txtLoadCell35.Text = CStr(LoadCell_B(34)) & " / " & CStr(LoadCell_R(34))
        txtLoadCell36.Text = CStr(LoadCell_B(35)) & " / " & CStr(LoadCell_R(35))
        txtLoadCell37.Text = CStr(LoadCell_B(36)) & " / " & CStr(LoadCell_R(36))
        txtLoadCell38.Text = CStr(LoadCell_B(37)) & " / " & CStr(LoadCell_R(37))
        txtLoadCell39.Text = CStr(LoadCell_B(38)) & " / " & CStr(LoadCell_R(38))
        txtLoadCell40.Text = CStr(LoadCell_B(39)) & " / " & CStr(LoadCell_R(39))
        txtLoadCell41.Text = CStr(LoadCell_B(40)) & " / " & CStr(LoadCell_R(40))
        txtLoadCell42.Text = CStr(LoadCell_B(41)) & " / " & CStr(LoadCell_R(41))
        txtLoadCell43.Text = CStr(LoadCell_B(42)) & " / " & CStr(LoadCell_R(42))
        txtLoadCell44.Text = CStr(LoadCell_B(43)) & " / " & CStr(LoadCell_R(43))
        txtLoadCell45.Text = CStr(LoadCell_B(44)) & " / " & CStr(LoadCell_R(44))
        txtLoadCell46.Text = CStr(LoadCell_B(45)) & " / " & CStr(LoadCell_R(45))
        txtLoadCell47.Text = CStr(LoadCell_B(46)) & " / " & CStr(LoadCell_R(46))
        txtLoadCell48.Text = CStr(LoadCell_B(47)) & " / " & CStr(LoadCell_R(47))
        txtLoadCell49.Text = CStr(LoadCell_B(48)) & " / " & CStr(LoadCell_R(48))
        txtLoadCell50.Text = CStr(LoadCell_B(49)) & " / " & CStr(LoadCell_R(49))
        txtLoadCell51.Text = CStr(LoadCell_B(50)) & " / " & CStr(LoadCell_R(50))
        txtLoadCell52.Text = CStr(LoadCell_B(51)) & " / " & CStr(LoadCell_R(51))
        txtLoadCell53.Text = CStr(LoadCell_B(52)) & " / " & CStr(LoadCell_R(52))
        txtLoadCell54.Text = CStr(LoadCell_B(53)) & " / " & CStr(LoadCell_R(53))
        txtLoadCell55.Text = CStr(LoadCell_B(54)) & " / " & CStr(LoadCell_R(54))
        txtLoadCell56.Text = CStr(LoadCell_B(55)) & " / " & CStr(LoadCell_R(55))
        txtLoadCell57.Text = CStr(LoadCell_B(56)) & " / " & CStr(LoadCell_R(56))
        txtLoadCell58.Text = CStr(LoadCell_B(57)) & " / " & CStr(LoadCell_R(57))
        txtLoadCell59.Text = CStr(LoadCell_B(58)) & " / " & CStr(LoadCell_R(58))
        txtLoadCell60.Text = CStr(LoadCell_B(59)) & " / " & CStr(LoadCell_R(59))

        ' The input group is enabled in both branches; only the output group follows
        ' ManualModeInput.
        If ManualModeInput Then
            gbManualInputs.Enabled = True
            gbManualOutputs.Enabled = True
        Else
            gbManualInputs.Enabled = True
            gbManualOutputs.Enabled = False
        End If

        ' Temperature1 is in tenths of a degree Celsius; for example 235 gives 23.5C, and 23.5 * 9
        ' / 5 + 32 = 74.3, so the label reads "74.30F / 23.5C".
        lblTemp.Text = Format(((Temperature1 * 0.1) * 9 / 5) + 32, "0.00") & "F / " & Format((Temperature1 * 0.1), "0.0") & "C"

        ' An active signal turns its label light green, otherwise the form's own back colour, so
        ' inactive items blend in with the form.
        If ManualModeInput Then
            lblManualModeInput.BackColor = Color.LightGreen
        Else
            lblManualModeInput.BackColor = Me.BackColor
        End If
        If AutoModeInput Then
            lblAutoModeInput.BackColor = Color.LightGreen
        Else
            lblAutoModeInput.BackColor = Me.BackColor
        End If
        If CycleStartInput Then
            lblCycleStartInput.BackColor = Color.LightGreen
        Else
            lblCycleStartInput.BackColor = Me.BackColor
        End If
        If TableDownInput Then
            lblTableDownInput.BackColor = Color.LightGreen
        Else
            lblTableDownInput.BackColor = Me.BackColor
        End If
        If TableUpInput Then
            lblTableUpInput.BackColor = Color.LightGreen
        Else
            lblTableUpInput.BackColor = Me.BackColor
        End If
        If Cable1Input Then
            lblCable1Input.BackColor = Color.LightGreen
        Else
            lblCable1Input.BackColor = Me.BackColor
        End If
        If Cable2Input Then
            lblCable2Input.BackColor = Color.LightGreen
        Else
            lblCable2Input.BackColor = Me.BackColor
        End If
        If Cable3Input Then
            lblCable3Input.BackColor = Color.LightGreen
        Else
            lblCable3Input.BackColor = Me.BackColor
        End If
        If Cable4Input Then
            lblCable4Input.BackColor = Color.LightGreen
        Else
            lblCable4Input.BackColor = Me.BackColor
        End If

        ' The output buttons use the same colour rule as the input labels, driven by the output
        ' flags rather than the coils read back.
        If CycleStartGreenOutput Then
            btnCycleStartGreenOutput.BackColor = Color.LightGreen
        Else
            btnCycleStartGreenOutput.BackColor = Me.BackColor
        End If
        If CycleStartYellowOutput Then
            btnCycleStartYellowOutput.BackColor = Color.LightGreen
        Else
            btnCycleStartYellowOutput.BackColor = Me.BackColor
        End If
        If CycleStartRedOutput Then
            btnCycleStartRedOutput.BackColor = Color.LightGreen
        Else
            btnCycleStartRedOutput.BackColor = Me.BackColor
        End If
        If FanOutput Then
            btnFanOutput.BackColor = Color.LightGreen
        Else
            btnFanOutput.BackColor = Me.BackColor
        End If
        If TableUpOutput Then
            btnTableUpOutput.BackColor = Color.LightGreen
        Else
            btnTableUpOutput.BackColor = Me.BackColor
        End If
        If TableDownOutput Then
            btnTableDownOutput.BackColor = Color.LightGreen
        Else
            btnTableDownOutput.BackColor = Me.BackColor
        End If

        ' A FaultCode outside 1 to 8 matches no line, so the label keeps its previous text, or its
        ' designer text on the first fault.
        If Fault Then
            lblFault.Visible = True
            If FaultCode = 1 Then lblFault.Text = "NO AUTO OR MANUAL DETECTED FAULT"
            If FaultCode = 2 Then lblFault.Text = "CABLE 1 NOT CONNECTED FAULT"
            If FaultCode = 3 Then lblFault.Text = "CABLE 2 NOT CONNECTED FAULT"
            If FaultCode = 4 Then lblFault.Text = "CABLE 3 NOT CONNECTED FAULT"
            If FaultCode = 5 Then lblFault.Text = "CABLE 4 NOT CONNECTED FAULT"
            If FaultCode = 6 Then lblFault.Text = "TABLE RAISE FAULT"
            If FaultCode = 7 Then lblFault.Text = "TABLE LOWER FAULT"
            If FaultCode = 8 Then lblFault.Text = "UNKNOWN FAULT"
        Else
            lblFault.Visible = False
        End If

    End Sub

    Private Sub Main_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer, j As Integer, iColumn As Integer

        ' Zeroed so RefreshScreen shows "0 / 0" for every cell until the first load-cell read.
        For i = 0 To WAGOREADLENGTHLOADCELL_B - 1
            LoadCell_B(i) = 0
        Next i
        For j = 0 To WAGOREADLENGTHLOADCELL_R - 1
            LoadCell_R(j) = 0
        Next j

        ' Fills the write buffer from the current output flags in a fixed slot order: green,
        ' yellow, red, fan, table down, table up, so table down sits before table up.
        If WAGOWRITELENGTHOUTPUT >= 0 Then wagoWriteDataOutputs(0) = CycleStartGreenOutput
        If WAGOWRITELENGTHOUTPUT >= 1 Then wagoWriteDataOutputs(1) = CycleStartYellowOutput
        If WAGOWRITELENGTHOUTPUT >= 2 Then wagoWriteDataOutputs(2) = CycleStartRedOutput
        If WAGOWRITELENGTHOUTPUT >= 3 Then wagoWriteDataOutputs(3) = FanOutput
        If WAGOWRITELENGTHOUTPUT >= 4 Then wagoWriteDataOutputs(4) = TableDownOutput
        If WAGOWRITELENGTHOUTPUT >= 5 Then wagoWriteDataOutputs(5) = TableUpOutput

        ' A WinForms timer ticks through the message loop, so the first tick cannot run until this
        ' Load handler returns, and the grid setup below is finished before any logging.
        tmrPLC.Interval = WAGOSCANINTERVAL
        tmrPLC.Enabled = True

        dgData.Rows.Clear()
        ' Column 0 holds the timestamp and columns 1 to 60 hold one load cell each, which matches
        ' the 60 values written per logged row in tmrPLC_Tick.
        dgData.ColumnCount = 61
        dgData.AllowUserToDeleteRows = False
        dgData.AllowUserToOrderColumns = False
        dgData.AllowUserToAddRows = False
        dgData.Columns(0).HeaderText = "Date/Time"
        dgData.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        dgData.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgData.Columns(0).ReadOnly = True

        For iColumn = 1 To 60
            ' HeaderText is a String, so the column number is converted implicitly, giving headers
            ' "1" to "60".
            dgData.Columns(iColumn).HeaderText = iColumn
        Next iColumn
        ' Automatic sizing is off here; tmrPLC_Tick calls AutoResizeColumns itself after adding
        ' each logged row.
        dgData.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        dgData.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        dgData.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

    End Sub

    Private Sub tmrPLC_Tick(sender As System.Object, e As System.EventArgs) Handles tmrPLC.Tick
        Dim iRow As Long
        Dim i As Integer

        ' Stopping the timer for the whole tick keeps polls from overlapping when the Modbus calls
        ' take longer than WAGOSCANINTERVAL; the timer is enabled again at the end.
        tmrPLC.Enabled = False


        ' Once WAGOLIVE is false, for example after ReadPLC stops polling on repeated failures,
        ' ticks do no controller I/O and only repaint the screen.
        If WAGOLIVE = True Then
            Call ReadPLC()
            Call ReadPLC_Thermacouple()

            ' ReadyToReadLoadCells is the coil at index 9, decoded by ReadPLC earlier in this same
            ' tick. LoadCellsRead is set before WritePLC in both branches.
            If ReadyToReadLoadCells Then
                Call ReadPLC_LoadCell()
                LoadCellsRead = True
                Call WritePLC()

                If chkLogData.Checked = True Then
                    ' Rows.Add returns the new row's index. Only the B readings are logged; the R
                    ' readings appear on screen but not in the grid.
                    iRow = dgData.Rows.Add()
                    dgData.Rows(iRow).Cells(0).Value = Now
                    For i = 0 To 59
                        dgData.Rows(iRow).Cells(i + 1).Value = LoadCell_B(i)
                    Next i
                    dgData.AutoResizeColumns()
                End If
            Else
                LoadCellsRead = False
                Call WritePLC()
            End If

        End If


        Call RefreshScreen()

        tmrPLC.Enabled = True

    End Sub

    ''' <summary>
    ''' Opens a connection, reads the input coils and then the fault-code holding registers,
    ''' disconnects, and only then decodes the buffers into the shared flags.
    ''' </summary>
    Private Sub ReadPLC()
        Dim retVal As wmnRet

        Try

            If WAGOLIVE Then

                ' The connection is opened and closed again on every poll.
                mWAGO.Port = WAGOPORT
                mWAGO.Connect(WAGOIP)
                ' The decoding below reads the same wagoReadDataInputs buffer passed here, so a
                ' failed read leaves its earlier contents in place.
                retVal = mWAGO.ReadCoils(WAGOUNITID, WAGOSTARTADDRESSINPUT, WAGOREADLENGTHINPUT, wagoReadDataInputs)

                ' A zero result counts as success and resets the counter. The register read below
                ' does the same, so its success clears a coil failure on the same poll. If both
                ' reads fail the counter rises by 2 per poll, so it passes 20 after 11 such polls
                ' in a row.
                If retVal.Value = 0 Then
                    WAGOFAILEDREADATTEMPTS = 0
                Else
                    WAGOFAILEDREADATTEMPTS = WAGOFAILEDREADATTEMPTS + 1
                End If
                retVal = mWAGO.ReadHoldingRegisters(WAGOUNITID, WAGOSTARTADDRESSFAULTCODE, WAGOREADLENGTHFAULTCODE, wagoReadDataFaultCode)
                If retVal.Value = 0 Then
                    WAGOFAILEDREADATTEMPTS = 0
                Else
                    WAGOFAILEDREADATTEMPTS = WAGOFAILEDREADATTEMPTS + 1
                End If
                mWAGO.Disconnect()

                ' A flag is copied only when the configured read length covers its index, so a
                ' shorter length leaves the later flags at their previous values.
                If Not wagoReadDataInputs Is Nothing Then
                    If WAGOREADLENGTHINPUT > 0 Then ManualModeInput = wagoReadDataInputs(0)
                    If WAGOREADLENGTHINPUT > 1 Then AutoModeInput = wagoReadDataInputs(1)
                    If WAGOREADLENGTHINPUT > 2 Then CycleStartInput = wagoReadDataInputs(2)
                    If WAGOREADLENGTHINPUT > 3 Then TableDownInput = wagoReadDataInputs(3)
                    If WAGOREADLENGTHINPUT > 4 Then TableUpInput = wagoReadDataInputs(4)
                    If WAGOREADLENGTHINPUT > 5 Then Cable1Input = wagoReadDataInputs(5)
                    If WAGOREADLENGTHINPUT > 6 Then Cable2Input = wagoReadDataInputs(6)
                    If WAGOREADLENGTHINPUT > 7 Then Cable3Input = wagoReadDataInputs(7)
                    If WAGOREADLENGTHINPUT > 8 Then Cable4Input = wagoReadDataInputs(8)
                    If WAGOREADLENGTHINPUT > 9 Then ReadyToReadLoadCells = wagoReadDataInputs(9)
                    If WAGOREADLENGTHINPUT > 10 Then Fault = wagoReadDataInputs(10)
                End If

                If Not wagoReadDataFaultCode Is Nothing Then
                    ' Only the first register is used, whatever WAGOREADLENGTHFAULTCODE is.
                    FaultCode = wagoReadDataFaultCode(0)
                End If
                ' retVal holds the register read's result at this point, so the message shows that
                ' call's text. Setting WAGOLIVE false stops all further polling in tmrPLC_Tick,
                ' and nothing here sets it back.
                If WAGOFAILEDREADATTEMPTS > 20 Then
                    MessageBox.Show("WAGO Connection Problem:" & retVal.Text, _
                        "READ REGISTERS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    WAGOLIVE = False
                End If

            End If

        Catch ex As Exception
            ' An exception counts as a failed read, and past 20 failures in a row it ends the
            ' program.
            mWAGO.Disconnect()
            ' This counter is shared with the return-code path above, so non-zero results and
            ' exceptions add up toward the same limit of 20.
            WAGOFAILEDREADATTEMPTS += 1
            If WAGOFAILEDREADATTEMPTS > 20 Then
                MessageBox.Show("WAGO Connection Problem:" & ex.Message, _
                   "READ REGISTERS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End
            End If

        End Try
    End Sub

End Class
