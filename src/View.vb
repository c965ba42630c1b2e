Imports ADODB
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Drawing.Printing
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class View
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call, so designer components are released
        ' then and skipped on the finalizer path.
        If Disposing Then
            ' components stays Nothing when the designer placed no non-visual components on the
            ' form.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether or not Disposing is True, so the form's own resources are
        ' always released.
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls through Handles clauses.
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
    Dim rsAirports As Recordset
    Dim rsFBOs As Recordset
    Dim rsCrewHotels As Recordset
    Dim rsPaxHotels As Recordset
    Dim rsLimos As Recordset
    Dim rsCatering As Recordset
    Dim printFont As Font
    Dim streamToPrint As StreamReader
    ''' <summary>
    ''' Being Shared, this one value is seen by every View instance.
    ''' </summary>
    Shared filePath As String
    Dim strSQL As String = Nothing ' used for SQL statements throughout code
    ''' <summary>
    ''' Declared as Object, so it is late-bound and can hold an array or any other value assigned at
    ''' run time.
    ''' </summary>
    Dim alngAirportIDs As Object
    Dim lngAirportID As Integer
    ''' <summary>
    ''' A bound of 50 gives 51 slots, indices 0 through 50; the same holds for the other ID arrays
    ''' below and for LL.
    ''' </summary>
    Dim alngFBOIDs(50) As Integer
    Dim alngCrewHotelIDs(50) As Integer
    Dim alngPaxHotelIDs(50) As Integer
    Dim alngLimoIDs(50) As Integer
    Dim alngCaterIDs(50) As Integer
    ''' <summary>
    ''' In VB.NET all four names here are String, not just the last one.
    ''' </summary>
    Dim DataAdd, AddAirport, LStr, SearchEditAirport As String
    Dim LL(50) As String
    Dim NumLines As Integer
    'Used to find out if user clicked delete.  If they did it
    'will change from null to string.
    Dim Delete As String = Nothing

    ''' <summary>
    ''' The debugger steps over this constructor instead of into it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
