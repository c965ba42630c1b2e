Imports ADODB
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Drawing.Printing
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class View
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed members are released only when Disposing is True, meaning Dispose was called
        ' directly; on the finalizer path other objects may already be collected, so they must not
        ' be touched.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths so the form's own window handle and resources are
        ' always released.
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, any handler written with Handles for this field is attached when a control
    ''' is assigned. Assigning a different control detaches the old one and attaches the new one.
    ''' </summary>
    Public WithEvents cmdAddOK As System.Windows.Forms.Button
    Public WithEvents cmdCxAddEdit As System.Windows.Forms.Button
    Public WithEvents cmdSave As System.Windows.Forms.Button
    Public WithEvents frameAddAP As System.Windows.Forms.GroupBox
    Public WithEvents txtCatName As System.Windows.Forms.TextBox
    Public WithEvents txtCatPhone As System.Windows.Forms.TextBox
    Public WithEvents cmdCancelCat As System.Windows.Forms.Button
    Public WithEvents cmdEnterCat As System.Windows.Forms.Button
    Public WithEvents cmdRevCat As System.Windows.Forms.Button
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Line6 As System.Windows.Forms.Label
    Public WithEvents frameAddCat As System.Windows.Forms.GroupBox
    Public WithEvents cmdRevLimo As System.Windows.Forms.Button
    Public WithEvents cmdEnterLimo As System.Windows.Forms.Button
    Public WithEvents cmdCancelLimo As System.Windows.Forms.Button
    Public WithEvents txtLimoPhone As System.Windows.Forms.TextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog

    'set up variables
    Dim cn As Connection
    ''' <summary>
    ''' The Dispose override above does not close these ADO recordsets or the connection. Each stays
    ''' Nothing until assigned and stays open until closed explicitly.
    ''' </summary>
    Dim rsAirports As Recordset
    Dim rsFBOs As Recordset
    Dim rsCrewHotels As Recordset
    Dim rsPaxHotels As Recordset
    Dim rsLimos As Recordset
    Dim rsCatering As Recordset
    Dim printFont As Font
    ''' <summary>
    ''' A StreamReader kept in a field holds its file open until it is closed or disposed. The
    ''' Dispose override above releases only components, so this reader must be closed by whoever
    ''' opens it.
    ''' </summary>
    Dim streamToPrint As StreamReader
    ''' <summary>
    ''' Shared, so one value serves every View instance; a change made from one open form is seen by
    ''' all of them.
    ''' </summary>
    Shared filePath As String
    Dim strSQL As String = Nothing ' used for SQL statements throughout code
    ''' <summary>
    ''' Declared As Object, so whatever is stored here is not type-checked until it is used.
    ''' </summary>
    Dim alngAirportIDs As Object
    Dim lngAirportID As Integer
    ''' <summary>
    ''' An upper bound of 50 gives 51 slots, indexes 0 through 50. An index of 51 or more raises
    ''' IndexOutOfRangeException, so anything filled into these arrays must stop at 51 entries.
    ''' </summary>
    Dim alngFBOIDs(50) As Integer
    Dim alngCrewHotelIDs(50) As Integer
    Dim alngPaxHotelIDs(50) As Integer
    Dim alngLimoIDs(50) As Integer
    Dim alngCaterIDs(50) As Integer
    ''' <summary>
    ''' In Visual Basic .NET the trailing As String applies to all four names, so each is a String
    ''' that starts as Nothing.
    ''' </summary>
    Dim DataAdd, AddAirport, LStr, SearchEditAirport As String
    ''' <summary>
    ''' Same bound as the ID arrays: 51 strings, indexes 0 through 50.
    ''' </summary>
    Dim LL(50) As String
    Dim NumLines As Integer
    'Used to find out if user clicked delete.  If they did it
    'will change from null to string.
    Dim Delete As String = Nothing

    ''' <summary>
    ''' InitializeComponent must run before anything reads a control field; until then every
    ''' WithEvents field above is Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
