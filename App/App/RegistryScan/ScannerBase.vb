Namespace App.RegistryScan

''' <summary>
''' A registry scan page: the key being looked at, the findings, and a button that starts the scan
''' (and stops it where the scan may be stopped). A double click shows one finding in DetailsForm.
''' The scan runs on the window's thread: UpdateData lets the window paint between keys, and a stop
''' unwinds the whole walk as a FatalException, which every handler of the scanners lets through.
''' </summary>
Public MustInherit Class ScannerBase
    Inherits UserControl

    Private ReadOnly _status As New Label() With {.Dock = DockStyle.Top, .Height = 20, .AutoEllipsis = True}
    Private ReadOnly _list As New ListView() With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}
    Private ReadOnly _start As New Button() With {.Dock = DockStyle.Bottom, .Text = "Scan"}
    Private _running, _stop As Boolean

    ''' <summary>Each finding: its name, then category, key, value name, value, text and group.</summary>
    Public ReadOnly Findings As New List(Of List(Of String))
    Protected IsCancelable As Boolean
    Protected CurrentTask As String

    ' RegistryScanner's working state: the key open, the name and value being looked at, and its
    ' "something found" flags (UserKeyEmpty starts True: CheckUserSubKeys walks only while it is).
    Protected CurrentKey As RegistryKey
    Protected KeyName, CurrentValue As String
    Protected EntryHasValue, ClassHasValue As Boolean
    Protected UserKeyEmpty As Boolean = True

    Public Sub New()
        Size = New Size(600, 300)
        _list.Columns.Add("Key", 300)
        _list.Columns.Add("Value", 120)
        _list.Columns.Add("Data", 160)
        _list.Columns.Add("", 200)
        Controls.Add(_list)
        Controls.Add(_status)
        Controls.Add(_start)
        AddHandler _start.Click, AddressOf StartClick
        AddHandler _list.DoubleClick, AddressOf ShowDetails
    End Sub

    Protected MustOverride Sub StartScan()

    ''' <summary>Runs the scan from the start; the findings of the last run stay listed.</summary>
    Public Sub Scan()
        Findings.Clear()
        _list.Items.Clear()
        _stop = False
        _running = True
        _start.Enabled = IsCancelable
        _start.Text = If(IsCancelable, "Stop", _start.Text)
        Try
            StartScan()
        Catch stopped As FatalException
        Finally
            _running = False
            _start.Enabled = True
            _start.Text = "Scan"
        End Try
    End Sub

    Private Sub StartClick(ByVal sender As Object, ByVal e As EventArgs)
        If _running Then
            _stop = True
        Else
            Scan()
        End If
    End Sub

    Private Sub ShowDetails(ByVal sender As Object, ByVal e As EventArgs)
        If _list.SelectedItems.Count = 0 Then Return
        Dim finding As List(Of String) = CType(_list.SelectedItems(0).Tag, List(Of String))
        Using form As New DetailsForm(finding, ImageLoader.Load(finding(0)), finding(2))
            form.ShowDialog(Me)
        End Using
    End Sub

    Protected Function GetStatusLabel() As Label
        Return _status
    End Function

    Protected ReadOnly Property StatusLabel As Label
        Get
            Return _status
        End Get
    End Property

    ''' <summary>Lets the window paint; a stop asked for ends the scan here.</summary>
    Protected Sub UpdateData()
        Application.DoEvents()
        If _stop Then Throw New FatalException()
    End Sub

    Protected Sub RaiseVulnerability(ByVal category As String, ByVal keyPath As String, ByVal valueName As String,
                                     ByVal value As String, ByVal text As String, ByVal group As String)
        Dim finding As New List(Of String) From {keyPath, category, keyPath, valueName, value, text, group}
        ' DetailsForm fills twelve rows; a finding has six fields, the other rows stay empty.
        finding.AddRange(Enumerable.Repeat(String.Empty, 6))
        Findings.Add(finding)
        _list.Items.Add(New ListViewItem(New String() {keyPath, valueName, value, text}) With {.Tag = finding})
    End Sub

    Protected Sub RaiseVulnerability(ByVal category As String, ByVal keyPath As String, ByVal valueName As String, ByVal value As String, ByVal text As String)
        RaiseVulnerability(category, keyPath, valueName, value, text, String.Empty)
    End Sub

    ''' <summary>The key holds no value (a missing key throws).</summary>
    Protected Function KeyHasNoValues(ByVal root As RegistryKey, ByVal keyPath As String) As Boolean
        Using key As RegistryKey = root.OpenSubKey(keyPath)
            Return key.ValueCount = 0
        End Using
    End Function

    ''' <summary>The key holds neither a value nor a subkey (a missing key throws).</summary>
    Protected Function KeyIsEmpty(ByVal root As RegistryKey, ByVal keyPath As String) As Boolean
        Using key As RegistryKey = root.OpenSubKey(keyPath)
            Return key.ValueCount = 0 AndAlso key.SubKeyCount = 0
        End Using
    End Function
End Class

''' <summary>Stops a scan: every handler of the scanners throws it on.</summary>
Public Class FatalException
    Inherits Exception
End Class

''' <summary>Judges a value that names a file: bad when it is a full path to nothing that exists.</summary>
Public Class KeyValueFilter
    Public Shared Function IsInvalidValue(ByVal value As String) As Boolean
        Dim path As String = Environment.ExpandEnvironmentVariables(value).Trim(""""c)
        Return IO.Path.IsPathRooted(path) AndAlso Not IO.File.Exists(path) AndAlso Not IO.Directory.Exists(path)
    End Function
End Class

End Namespace

Partial Public Class ErrorLogger
    ''' <summary>Logs an error of the registry scan.</summary>
    Public Shared Sub LogScanError(ByVal ex As Exception)
        Log(ex)
    End Sub
End Class
