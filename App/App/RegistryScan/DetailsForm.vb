' Shows one scanned item's details in a dialog, with the constructor turning a list of item
' strings into a two-column table bound to a grid, plus an icon and a name label.
Namespace App.RegistryScan
Partial Public Class DetailsForm

    Private detailsKey As String

    ''' <summary>
    ''' The items list needs at least 13 entries: index 0 is the name, and 1 through 12 become table
    ''' rows in order. A shorter list throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub New(ByVal items As System.Collections.Generic.List(Of String), ByVal icon As Image, ByVal key As String)
        MyBase.New()
        Me.detailsKey = key

        InitializeComponent()
        ' The table name and both column headers come from ScanStrings, so each row pairs a
        ' ScanStrings label with an item value.
        Dim table As New DataTable(ScanStrings.cnt())
        table.Columns.Add(ScanStrings.cnr(), GetType(String))
        table.Columns.Add(ScanStrings.ccm(), GetType(String))
        table.Rows.Add(ScanStrings.cnu(), items(1))
        table.Rows.Add(ScanStrings.cnv(), items(2))
        table.Rows.Add(ScanStrings.cnw(), items(3))
        table.Rows.Add(ScanStrings.cnx(), items(4))
        table.Rows.Add(ScanStrings.cny(), items(5))
        table.Rows.Add(ScanStrings.cnz(), items(6))
        table.Rows.Add(ScanStrings.coa(), items(7))
        table.Rows.Add(ScanStrings.cob(), items(8))
        table.Rows.Add(ScanStrings.coc(), items(9))
        table.Rows.Add(ScanStrings.cod(), items(10))
        table.Rows.Add(ScanStrings.coe(), items(11))
        table.Rows.Add(ScanStrings.cof(), items(12))
        DetailsGrid.DataSource = table
        IconPictureBox.BackgroundImage = icon
        NameLabel.Text = items(0)
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

End Class
End Namespace
