Imports WagoModbusNet

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent creates every control declared below. Code that touches those controls
    ''' must run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer added no components, and this check
            ' avoids calling Dispose on Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is always disposed, even if disposing
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "WELVOLIA CONFIGURATION VARIABLES"
    ''' <DEFINITION>
    ''' Any variables in this region may be reconfigured for the project
    ''' </DEFINITION>

    ''' General
    Private WAGOLIVE As Boolean = True
    Private WAGOIP As String = My.Settings.WagoIP
    ''' <summary>
    ''' 502 is the standard Modbus TCP port. It is held as a string, not a number.
    ''' </summary>
    Private WAGOPORT As String = "502"
    ''' <summary>
    ''' The unit id is held as a string like the port.
    ''' </summary>
    Private WAGOUNITID As String = "0"
    Private WAGOSCANINTERVAL As Int64 = 200
    Private WAGOFAILEDREADATTEMPTS As Int64 = 0

    ''' Read Specific Data
    Private WAGOREADLENGTHLOADCELL_B As UShort = &H3C  ''READ DATA LENGTH
    ''' <summary>
    ''' &amp;H3003 is 12291, so 60 registers cover 12291 through 12350.
    ''' </summary>
    Private WAGOSTARTADDRESSLOADCELL_B As UShort = &H3003 ''READ DATA STARTING ADDRESS
    Private WAGOREADLENGTHLOADCELL_R As UShort = &H3C  ''READ DATA LENGTH
    ''' <summary>
    ''' 12351 is &amp;H3003 (12291) plus the 60-register length, so the R block starts directly
    ''' after the B block. Changing either the B start or the B length moves that boundary.
    ''' </summary>
    Private WAGOSTARTADDRESSLOADCELL_R As UShort = 12351
    ''' <summary>
    ''' 12411 is 12351 plus 60, which places the thermocouple registers directly after the R block.
    ''' wagoReadDataThermacouple has an upper bound of 2, giving three elements.
    ''' </summary>
    Private WAGOSTARTADDRESSTHERMACOUPLE As UShort = 12411

    Private WAGOLOADCELLSAMPLEQTY As Int16 = 10

    Private WAGOREADLENGTHINPUT As UShort = 11  ''READ DATA LENGTH 11
    ''' <summary>
    ''' Eleven inputs from 12295 span 12295 through 12305.
    ''' </summary>
    Private WAGOSTARTADDRESSINPUT As UShort = 12295 ''READ DATA STARTING ADDRESS 3007


    ''' Read Fault Code
    Private WAGOREADLENGTHFAULTCODE As UShort = 1
    ''' <summary>
    ''' 12290 is &amp;H3002.
    ''' </summary>
    Private WAGOSTARTADDRESSFAULTCODE As UShort = 12290
    ''' <summary>
    ''' The array is sized when the form is constructed, and field initializers run in declaration
    ''' order. WAGOREADLENGTHFAULTCODE must therefore stay declared above this line. If it moved
    ''' below, it would still be 0 here and the array would hold a single element. With a length of
    ''' 1 the upper bound is 1, so the array has two elements.
    ''' </summary>
    Dim wagoReadDataFaultCode(WAGOREADLENGTHFAULTCODE) As UShort

    Dim WAGOWRITELENGTHOUTPUT As UShort = 7
    ''' <summary>
    ''' Seven outputs from 12288 (&amp;H3000) span 12288 through 12294, which ends one address
    ''' before the input start of 12295.
    ''' </summary>
    Dim WAGOSTARTADDRESSOUTPUT As UShort = 12288 ''WRITE OUTPUT START ADDRESS
    ''' <summary>
    ''' 12413 is 12411 plus 2, the address just past two thermocouple registers.
    ''' </summary>
    Dim WAGOSTARTADDRESSOUTPUT_TIMEDELAY As UShort = 12413


#End Region

#Region "WELVOLIA VARIABLE DEFINITIONS"

    'PLC Data
    Dim wagoReadDataLoadCell_B(WAGOREADLENGTHLOADCELL_B) As UShort
    ''' <summary>
    ''' As with every buffer in this region, the value in parentheses is the upper index, not a
    ''' count. &amp;H3C is 60, so this array holds 61 elements, indices 0 to 60.
    ''' </summary>
    Dim wagoReadDataLoadCell_R(WAGOREADLENGTHLOADCELL_R) As UShort
    ''' <summary>
    ''' The upper bound of 11 gives twelve elements, one more than WAGOREADLENGTHINPUT.
    ''' </summary>
    Dim wagoReadDataInputs(WAGOREADLENGTHINPUT) As Boolean
    ''' <summary>
    ''' The upper bound of 7 gives eight elements, one more than WAGOWRITELENGTHOUTPUT.
    ''' </summary>
    Dim wagoWriteDataOutputs(WAGOWRITELENGTHOUTPUT) As Boolean
    Dim wagoReadDataThermacouple(2) As UShort
    Dim wagoWriteDataDelayTime As UShort = 10

    ''' Load Cell Variables
    Dim LoadCell_B(WAGOREADLENGTHLOADCELL_B) As Double
    ''' <summary>
    ''' This is sized from the same length as wagoReadDataLoadCell_R, so both hold 61 elements and
    ''' share indices. Changing WAGOREADLENGTHLOADCELL_R resizes both.
    ''' </summary>
    Dim LoadCell_R(WAGOREADLENGTHLOADCELL_R) As Double

    'Digital Inputs 
    Dim ManualModeInput As Boolean = True
    Dim AutoModeInput As Boolean = False
    Dim CycleStartInput As Boolean = False
    Dim TableDownInput As Boolean = False
    Dim TableUpInput As Boolean = False
    Dim Cable1Input As Boolean = False
    Dim Cable2Input As Boolean = False
    Dim Cable3Input As Boolean = False
    Dim Cable4Input As Boolean = False

    Dim ReadyToReadLoadCells As Boolean = False
    Dim Fault As Boolean = False
    Dim FaultCode As UShort = 0
    Dim Temperature1 As Int16 = 0
    Dim Temperature2 As Int16 = 0

    'Output Data Declarations
    Dim CycleStartGreenOutput As UShort = 0
    Dim CycleStartYellowOutput As UShort = 0
    Dim CycleStartRedOutput As UShort = 0
    Dim FanOutput As Boolean = False
    Dim TableDownOutput As Boolean = False
    Dim TableUpOutput As Boolean = False
    Dim LoadCellsRead As Boolean = False


    ''' WAGO API Instance Declaration
    Dim mWAGO As New ModbusMasterTcp

#End Region

End Class
