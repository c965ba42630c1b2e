Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports ADODB

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TripPlanning
    Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses, and
    ''' assigning a new control to the field moves those bindings to it.
    ''' </summary>
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtTaxiDefault As System.Windows.Forms.TextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents btnExitQP1 As System.Windows.Forms.Button
    Friend WithEvents btnExitQP2 As System.Windows.Forms.Button
    Friend WithEvents mnuViewRoute As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The connection and recordsets are class-level fields, so whatever state they hold lasts as
    ''' long as this form instance, not just one method call.
    ''' </summary>
    Private cn As ADODB.Connection
    Private rsAirports As ADODB.Recordset
    Private rsFBOs As ADODB.Recordset
    Private rsCrewHotels As ADODB.Recordset
    Private rsPaxHotels As ADODB.Recordset
    Private rsLimos As ADODB.Recordset
    Private rsCatering As ADODB.Recordset
    ''' <summary>
    ''' In VB.NET one As clause types every name in the list, so both fonts are Font, unlike VB6
    ''' where only the last name got the type.
    ''' </summary>
    Dim printFont, printFont_Bold As Font
    Dim streamToPrint As StreamReader
    ''' <summary>
    ''' Shared, so one value is seen by every instance of this form.
    ''' </summary>
    Private Shared filePath As String
    '************************World Data variables******************************
    Public L, A1, A2 As String
    ''' <summary>
    ''' Object fields are late bound: member access, conversions and arithmetic on them are resolved
    ''' at run time.
    ''' </summary>
    Dim R3, R1, L3, L1, Z, PP, L2, L4, R2, R4 As Object
    '**************************************************************************
    Dim ET, D1, WA, DI, GS, FB As Object
    Dim Reserve As String
    '****************************** CheckBox form ******************************
    Dim QLeg, PLeg, P_Leg, DLeg As Short
    Dim DefaultLeg As Object
    '*******************************************************************************************************************
    Dim StringLine As Object
    Dim RetDel, QPRetNm, QPSaveName As String
    Dim Frmt As String
    Dim XQ As String
    Dim Extra1, Extra2, Extra3, Extra4 As String
    Dim DFile, DExit As String
    Dim AcChange As String
    '*********************************************************************************************************************
    Dim txtCity, txtIdentifier, txtState, txtStandard, txtLatitude, txtLongitude As Object
    Dim txtDay, txtZoneCode, txtComment As Object
    Dim txtFBOPhone, txtFBOName, txtFBOFreq As Object
    Dim IIDD As Object
    Dim SelPage As String
    Dim PlanLine As String
    Dim TotQPDist As Object
    Dim TotQPTime As String
    Dim MiscPr As String
    Dim LStr As String
    Dim NumLines, NumSegs, NumSubSegs, NumSegments As Object
    Dim Seg As Object
    Dim FBOFound, CtySearch As Object
    Dim LatDest, LatDep As String
    Dim PriorText As String, alngAirportIDs As Object
    Dim lngAirportID As Integer
    Dim DepDestID As String
    Dim I, ZAirportID As Object
    ''' <summary>
    ''' Both names are String, since they share the one As clause.
    ''' </summary>
    Dim Update_Date, BUPath As String


End Class
