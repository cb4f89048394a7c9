' Talks to a WAGO controller over Modbus through mWAGO: it reads load-cell and thermocouple
' holding registers and writes output coils and a delay register. Each routine sets the port,
' connects, does its transfers and disconnects, so no connection stays open between calls. All of
' them share WAGOFAILEDREADATTEMPTS, which goes up by one on each failed transfer and back to zero
' on each good one. Once it passes 20, a result failure clears WAGOLIVE and an exception ends the
' program. The button handlers set output flags and then call WritePLC, and the grid handlers read
' the load cells, refresh the screen and log rows.
Imports WagoModbusNet

Partial Public Class Main

    ''' <summary>
    ''' Reads register blocks B and R WAGOLOADCELLSAMPLEQTY times each and leaves their averages in
    ''' LoadCell_B and LoadCell_R; nothing happens while WAGOLIVE is False.
    ''' </summary>
    Private Sub ReadPLC_LoadCell()
        Dim result As wmnRet
        Try
            If WAGOLIVE = True Then
                mWAGO.Port = WAGOPORT
                mWAGO.Connect(WAGOIP)
                ' Zeroing, summing and dividing all use the same Nothing check on the read buffer,
                ' so a block is either handled in all three steps or left alone in all of them.
                If wagoReadDataLoadCell_B IsNot Nothing Then
                    For i As Integer = 0 To (WAGOREADLENGTHLOADCELL_B - 1)
                        LoadCell_B(i) = 0
                    Next
                End If
                If wagoReadDataLoadCell_R IsNot Nothing Then
                    For i As Integer = 0 To (WAGOREADLENGTHLOADCELL_R - 1)
                        LoadCell_R(i) = 0
                    Next
                End If

                ' Each of the WAGOLOADCELLSAMPLEQTY passes adds one reading per register, and the
                ' totals are divided afterwards by the number of reads that succeeded. For example,
                ' 3 samples of 100, 102 and 104 average to 102. With no good read 0/0 leaves each
                ' value as NaN.
                Dim samplesB As Integer = 0, samplesR As Integer = 0
                For j = 1 To WAGOLOADCELLSAMPLEQTY
                    result = mWAGO.ReadHoldingRegisters(WAGOUNITID, WAGOSTARTADDRESSLOADCELL_B, WAGOREADLENGTHLOADCELL_B, wagoReadDataLoadCell_B)
                    ' The counter tracks failures in a row across every transfer, so a good R read
                    ' just after a failed B read resets it to zero.
                    If result.Value <> 0 Then
                        WAGOFAILEDREADATTEMPTS += 1
                    Else
                        WAGOFAILEDREADATTEMPTS = 0
                    End If
                    ' The B outcome is kept here because the R read below overwrites result.
                    Dim goodB As Boolean = result.Value = 0

                    result = mWAGO.ReadHoldingRegisters(WAGOUNITID, WAGOSTARTADDRESSLOADCELL_R, WAGOREADLENGTHLOADCELL_R, wagoReadDataLoadCell_R)
                    If result.Value <> 0 Then
                        WAGOFAILEDREADATTEMPTS += 1
                    Else
                        WAGOFAILEDREADATTEMPTS = 0
                    End If
                    ' A failed read is left out, so the average takes nothing that the array last held.
                    If wagoReadDataLoadCell_B IsNot Nothing AndAlso goodB Then
                        samplesB += 1
                        For i As Integer = 0 To (WAGOREADLENGTHLOADCELL_B - 1)
                            LoadCell_B(i) += wagoReadDataLoadCell_B(i)
                        Next
                    End If
                    ' result still holds the R read at this point, so this test is the R
                    ' counterpart of goodB.
                    If wagoReadDataLoadCell_R IsNot Nothing AndAlso result.Value = 0 Then
                        samplesR += 1
                        For i As Integer = 0 To (WAGOREADLENGTHLOADCELL_R - 1)
                            LoadCell_R(i) += wagoReadDataLoadCell_R(i)
                        Next
                    End If
                Next
                If wagoReadDataLoadCell_B IsNot Nothing Then
                    For i As Integer = 0 To (WAGOREADLENGTHLOADCELL_B - 1)
                        LoadCell_B(i) = LoadCell_B(i) / samplesB
                    Next
                End If
                If wagoReadDataLoadCell_R IsNot Nothing Then
                    For i As Integer = 0 To (WAGOREADLENGTHLOADCELL_R - 1)
                        LoadCell_R(i) = LoadCell_R(i) / samplesR
                    Next
                End If

                mWAGO.Disconnect()
                ' result.Text shown here comes from the last R read of the final pass.
                If WAGOFAILEDREADATTEMPTS > 20 Then
                    MessageBox.Show("WAGO Connection Problem:" & result.Text, "READ REGISTERS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    WAGOLIVE = False
                End If
            End If
        Catch ex As System.Exception
            ' An exception counts as a failed attempt. Once the failure limit is passed, it ends the
            ' whole application through End rather than only stopping PLC access.
            mWAGO.Disconnect()
            WAGOFAILEDREADATTEMPTS += 1
            If WAGOFAILEDREADATTEMPTS > 20 Then
                MessageBox.Show("WAGO Connection Problem:" & ex.Message, "READ REGISTERS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Reads two registers from WAGOSTARTADDRESSTHERMACOUPLE into Temperature1 and Temperature2 and
    ''' follows the same connect, count and disconnect pattern as the load-cell read.
    ''' </summary>
    Private Sub ReadPLC_Thermacouple()
        Dim result As wmnRet
        Try
            If WAGOLIVE = True Then
                mWAGO.Port = WAGOPORT
                mWAGO.Connect(WAGOIP)
                Temperature1 = 0
                Temperature2 = 0
                result = mWAGO.ReadHoldingRegisters(WAGOUNITID, WAGOSTARTADDRESSTHERMACOUPLE, 2, wagoReadDataThermacouple)
                If result.Value <> 0 Then
                    WAGOFAILEDREADATTEMPTS += 1
                Else
                    WAGOFAILEDREADATTEMPTS = 0
                End If
                ' The conversion runs whenever the buffer exists, whatever the read result, so the
                ' temperatures take whatever the buffer holds after the call.
                If wagoReadDataThermacouple IsNot Nothing Then
                    ' Each register holds a signed 16-bit value, so one above 32767 is below zero.
                    Temperature1 = BitConverter.ToInt16(BitConverter.GetBytes(wagoReadDataThermacouple(0)), 0)
                    Temperature2 = BitConverter.ToInt16(BitConverter.GetBytes(wagoReadDataThermacouple(1)), 0)
                End If

                mWAGO.Disconnect()
                If WAGOFAILEDREADATTEMPTS > 20 Then
                    MessageBox.Show("WAGO Connection Problem:" & result.Text, "READ REGISTERS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    WAGOLIVE = False
                End If
            End If
        Catch ex As System.Exception
            mWAGO.Disconnect()
            WAGOFAILEDREADATTEMPTS += 1
            If WAGOFAILEDREADATTEMPTS > 20 Then
                MessageBox.Show("WAGO Connection Problem:" & ex.Message, "READ REGISTERS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Packs seven output states into the coil array in a fixed order from index 0, writes them
    ''' starting at WAGOSTARTADDRESSOUTPUT, then writes wagoWriteDataDelayTime to one register.
    ''' </summary>
    Private Sub WritePLC()
        Dim result As wmnRet
        Try
            If WAGOLIVE = True Then
                ' The three lamp outputs are held as numbers, so any nonzero value sets the coil
                ' on.
                wagoWriteDataOutputs(0) = CycleStartGreenOutput <> 0
                wagoWriteDataOutputs(1) = CycleStartYellowOutput <> 0
                wagoWriteDataOutputs(2) = CycleStartRedOutput <> 0
                wagoWriteDataOutputs(3) = FanOutput
                wagoWriteDataOutputs(4) = TableDownOutput
                wagoWriteDataOutputs(5) = TableUpOutput
                wagoWriteDataOutputs(6) = LoadCellsRead

                mWAGO.Port = WAGOPORT
                mWAGO.Connect(WAGOIP)
                result = mWAGO.WriteMultipleCoils(WAGOUNITID, WAGOSTARTADDRESSOUTPUT, wagoWriteDataOutputs)
                If result.Value <> 0 Then
                    WAGOFAILEDREADATTEMPTS += 1
                Else
                    WAGOFAILEDREADATTEMPTS = 0
                End If


                ' This second write decides the counter's final state for the call, and its
                ' result.Text is the one shown if the limit is passed.
                result = mWAGO.WriteSingleRegister(WAGOUNITID, WAGOSTARTADDRESSOUTPUT_TIMEDELAY, wagoWriteDataDelayTime)
                If result.Value <> 0 Then
                    WAGOFAILEDREADATTEMPTS += 1
                Else
                    WAGOFAILEDREADATTEMPTS = 0
                End If
                mWAGO.Disconnect()
                If WAGOFAILEDREADATTEMPTS > 20 Then
                    MessageBox.Show("WAGO Connection Problem:" & result.Text, "READ REGISTERS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    WAGOLIVE = False
                End If
            End If
        Catch ex As System.Exception
            ' As in the read routines, an exception counts as a failed attempt.
            mWAGO.Disconnect()
            WAGOFAILEDREADATTEMPTS += 1
            If WAGOFAILEDREADATTEMPTS > 20 Then
                MessageBox.Show("WAGO Connection Problem:" & ex.Message, "READ REGISTERS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Each lamp button sets its own output to 1 and the other two to 0, so at most one lamp coil
    ''' is on after the write.
    ''' </summary>
    Private Sub btnCycleStartGreenOutput_Click(sender As Object, e As EventArgs) Handles btnCycleStartGreenOutput.Click
        CycleStartGreenOutput = 1
        CycleStartYellowOutput = 0
        CycleStartRedOutput = 0
        WritePLC()
    End Sub
    Private Sub btnCycleStartYellowOutput_Click(sender As Object, e As EventArgs) Handles btnCycleStartYellowOutput.Click
        CycleStartGreenOutput = 0
        CycleStartYellowOutput = 1
        CycleStartRedOutput = 0
        WritePLC()
    End Sub
    Private Sub btnCycleStartRedOutput_Click(sender As Object, e As EventArgs) Handles btnCycleStartRedOutput.Click
        CycleStartGreenOutput = 0
        CycleStartYellowOutput = 0
        CycleStartRedOutput = 1
        WritePLC()
    End Sub
    ''' <summary>
    ''' Toggles the fan, so pressing twice sends on and then off.
    ''' </summary>
    Private Sub btnFanOutput_Click(sender As Object, e As EventArgs) Handles btnFanOutput.Click
        FanOutput = Not FanOutput
        WritePLC()
    End Sub

    ''' <summary>
    ''' Up is cleared before down is toggled, so both are never sent on together; with up on,
    ''' pressing down sends up off and down on.
    ''' </summary>
    Private Sub btnTableDownOutput_Click(sender As Object, e As EventArgs) Handles btnTableDownOutput.Click
        TableUpOutput = False
        TableDownOutput = Not TableDownOutput
        WritePLC()
    End Sub

    ''' <summary>
    ''' This mirrors the down button, clearing down while toggling up.
    ''' </summary>
    Private Sub btnTableUpOutput_Click(sender As Object, e As EventArgs) Handles btnTableUpOutput.Click
        TableUpOutput = Not TableUpOutput
        TableDownOutput = False
        WritePLC()
    End Sub

    ''' <summary>
    ''' Returns 0 for an empty or non-numeric string, otherwise the string converted to Double, for
    ''' example "12.5" gives 12.5 and "abc" gives 0.
    ''' </summary>
    Function GetValue(s As String) As Double
        Dim val As Double = 0

        If s <> "" Then
            If IsNumeric(s) Then
                ' Assigning a String to a Double relies on implicit conversion, which the
                ' IsNumeric check keeps from throwing.
                val = s
            End If
        End If

        Return val
    End Function


#Region "Screen Grid"

    ''' <summary>
    ''' Reads the load cells only when WAGOLIVE is True, so RefreshScreen otherwise shows the values
    ''' held from before.
    ''' </summary>
    Private Sub btnGetValues_Click(sender As Object, e As EventArgs) Handles btnGetValues.Click

        Dim row As Long
        Dim i As Integer
        If WAGOLIVE = True Then
            ReadPLC_LoadCell()
        End If

        RefreshScreen()
        If chkLogData.Checked = True Then
            ' Rows.Add returns the index of the new row, which the lines below use to fill it.
            row = dgData.Rows.Add()

            ' Column 0 gets the time and columns 1 to 60 get LoadCell_B(0) to LoadCell_B(59), so
            ' the grid needs at least 61 columns and LoadCell_B at least 60 entries.
            dgData.Rows(row).Cells(0).Value = Now
            For i = 0 To 59
                dgData.Rows(row).Cells(i + 1).Value = LoadCell_B(i)
            Next
            dgData.AutoResizeColumns()
        End If
    End Sub

    ''' <summary>
    ''' Only the logged rows are removed; the load-cell values are kept.
    ''' </summary>
    Private Sub btnClearResults_Click(sender As Object, e As EventArgs) Handles btnClearResults.Click
        dgData.Rows.Clear()
    End Sub

#End Region

End Class
