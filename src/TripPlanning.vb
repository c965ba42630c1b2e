Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports ADODB

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TripPlanning
    Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtTaxiDefault As System.Windows.Forms.TextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents btnExitQP1 As System.Windows.Forms.Button
    Friend WithEvents btnExitQP2 As System.Windows.Forms.Button
    Friend WithEvents mnuViewRoute As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ADODB objects are COM objects. The connection and recordsets hold their resources until they
    ''' are closed, and garbage collection alone may release them late.
    ''' </summary>
    Private cn As ADODB.Connection
    Private rsAirports As ADODB.Recordset
    Private rsFBOs As ADODB.Recordset
    Private rsCrewHotels As ADODB.Recordset
    Private rsPaxHotels As ADODB.Recordset
    Private rsLimos As ADODB.Recordset
    Private rsCatering As ADODB.Recordset
    ''' <summary>
    ''' A single As clause types every name before it, so printFont and printFont_Bold are both
    ''' Font, not just the last one.
    ''' </summary>
    Dim printFont, printFont_Bold As Font
    ''' <summary>
    ''' An open StreamReader keeps its file open until it is closed or disposed.
    ''' </summary>
    Dim streamToPrint As StreamReader
    ''' <summary>
    ''' Shared means one value is seen by every TripPlanning instance, and it keeps that value after
    ''' one form is closed and another opened.
    ''' </summary>
    Private Shared filePath As String
    '************************World Data variables******************************
    Public L, A1, A2 As String
    ''' <summary>
    ''' Typed As Object, so every operation on these is late bound and resolved at run time. A value
    ''' of the wrong kind fails only when it is used, not when it is compiled.
    ''' </summary>
    Dim R3, R1, L3, L1, Z, PP, L2, L4, R2, R4 As Object
    '**************************************************************************
    ''' <summary>
    ''' These hold Nothing until they are assigned, and late-bound VB arithmetic treats Nothing as
    ''' zero, so an unset value adds in silently rather than failing.
    ''' </summary>
    Dim ET, D1, WA, DI, GS, FB As Object
    ''' <summary>
    ''' String fields start as Nothing. The VB = operator treats Nothing as equal to "", but calling
    ''' a member on it, such as Length or Trim, throws.
    ''' </summary>
    Dim Reserve As String
    '****************************** CheckBox form ******************************
    Dim QLeg, PLeg, P_Leg, DLeg As Short
    Dim DefaultLeg As Object
    '*******************************************************************************************************************
    Dim StringLine As Object
    ''' <summary>
    ''' Same as above: these start as Nothing, which compares equal to "" with = but fails on member
    ''' calls.
    ''' </summary>
    Dim RetDel, QPRetNm, QPSaveName As String
    ''' <summary>
    ''' Frmt is a single String; only the names with parentheses are arrays. All four are String,
    ''' and each array stays Nothing until ReDim sizes it.
    ''' </summary>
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
    ''' <summary>
    ''' Total distance is late-bound Object, while total time is String. Adding to one follows
    ''' numeric rules and to the other string rules.
    ''' </summary>
    Dim TotQPDist As Object
    Dim TotQPTime As String
    Dim MiscPr As String
    Dim LStr As String
    Dim NumLines, NumSegs, NumSubSegs, NumSegments As Object
    Dim Seg As Object
    Dim FBOFound, CtySearch As Object
    Dim LatDest, LatDep As String
    ''' <summary>
    ''' PriorText is String, but alngAirportIDs is a plain Object. It can hold an array, but every
    ''' index into it is resolved at run time.
    ''' </summary>
    Dim PriorText As String, alngAirportIDs As Object
    Dim lngAirportID As Integer
    Dim DepDestID As String
    Dim I, ZAirportID As Object
    ''' <summary>
    ''' Both are String, since the single As clause covers each name before it.
    ''' </summary>
    Dim Update_Date, BUPath As String


End Class
