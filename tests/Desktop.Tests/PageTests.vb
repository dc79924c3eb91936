Public Class PageTests
    Inherits DesktopTest

    Private Shared Function ScanKeys(ByVal scanner As ScannerBase, ByVal values As String(,)) As List(Of List(Of String))
        ' Each row: key path, value name, value ("" name = default value; no name = empty key).
        Try
            For row As Integer = 0 To values.GetLength(0) - 1
                Using key As RegistryKey = Registry.ClassesRoot.CreateSubKey(values(row, 0))
                    If values(row, 1) IsNot Nothing Then key.SetValue(values(row, 1), values(row, 2))
                End Using
            Next
            scanner.Scan()
            Return scanner.Findings
        Finally
            For row As Integer = 0 To values.GetLength(0) - 1
                Registry.ClassesRoot.DeleteSubKeyTree(values(row, 0).Split("\"c)(0), False)
            Next
        End Try
    End Function

    <Fact>
    Public Sub RegistryScanFlagsEmptyKeysDeadLinksAndMissingFiles()
        Dim found = ScanKeys(New RegistryScanner(), New String(,) {
            {"emvscan_empty", Nothing, Nothing}, {"emvscan_good", "name", "plain"},
            {"emvscan_file", "path", "/emv-missing/x.dll"}, {"emvscan_link", "", "emvscan_good"},
            {"emvscan_dead", "", "emvscan_missing"}}).Select(Function(f) f(2) & "|" & f(3)).ToList()
        Assert.Contains("emvscan_empty|", found)
        Assert.Contains("emvscan_file|path", found)
        Assert.Contains("emvscan_dead|", found)
        Assert.DoesNotContain(found, Function(f) f.StartsWith("emvscan_good") OrElse f.StartsWith("emvscan_link"))
    End Sub

    <Fact>
    Public Sub HijackScanFlagsCommandsOfMissingKeysAndDetailsShowOne()
        Dim found = ScanKeys(New RegistryHijackScanner(), New String(,) {
            {"emvhijack\good", "", "emvhijack"}, {"emvhijack\bad", "", "emvhijack_missing"}})
        Dim bad = found.First(Function(f) f(2) = "emvhijack\bad")
        Assert.Equal("emvhijack_missing", bad(4))
        Assert.DoesNotContain(found, Function(f) f(2) = "emvhijack\good")
        Using form As New DetailsForm(bad, ImageLoader.Load(""), bad(2))
            form.Show()
            Dim grid = CType(form.DetailsGrid.Controls(0), DataGridView)
            Assert.Equal("emvhijack\bad", form.NameLabel.Text)
            Assert.Equal("emvhijack_missing", grid.Rows(3).Cells(1).Value)
        End Using
    End Sub

    <Fact>
    Public Sub CachePanelListsSortsAndDeletesCheckedFiles()
        Dim stem As String = Path.Combine(Path.GetTempPath(), "emvcache-" & Guid.NewGuid().ToString("N"))
        Dim sizes As Integer() = {300, 100, 200}
        For index As Integer = 0 To 2
            File.WriteAllBytes(stem & index, New Byte(sizes(index) * 1024 - 1) {})
        Next
        Try
            Using form As New Form(), node As New BrowserOptionTweak()
                form.Controls.Add(node)
                form.Show()
                Dim page = CType(node.Controls(0), CachePanel)
                Field(Of Button)(page, "DownloadsClearButton").PerformClick()
                Dim list = Field(Of ColoredListView)(page, "FilesListView")
                GetType(ListView).GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, {New ColumnClickEventArgs(2)})
                Dim ours = list.Items.Cast(Of ListViewItem)().Where(Function(row) row.SubItems(1).Text.StartsWith(stem)).ToList()
                Assert.Equal({stem & 1, stem & 2, stem & 0}, ours.Select(Function(row) row.SubItems(1).Text))
                Assert.Equal(FormatNumber(300 / 1024.0, 2), ours(2).SubItems(2).Text)
                ours(0).Checked = True
                Field(Of Button)(page, "DownloadsDetailsButton").PerformClick()
                Assert.Equal({False, True, True}, {File.Exists(stem & 1), File.Exists(stem & 2), File.Exists(stem & 0)})
                Assert.DoesNotContain(list.Items.Cast(Of ListViewItem)(), Function(row) row.SubItems(1).Text = stem & 1)
            End Using
        Finally
            For index As Integer = 0 To 2
                File.Delete(stem & index)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub CommonProblemsListsTheSevenFixesAndTheIconsSetTheirSwitch()
        Using form As New Form(), node As New MiscOptionTweak()
            form.Controls.Add(node)
            form.Show()
            Dim page = CType(node.Controls(0), SettingsPage)
            Assert.Equal(7, page.ItemsListView.Items.Count)
            Assert.True(page.ItemsListView.Controls.Contains(page.InstallButton7))
            Assert.Equal("SeventhStepHandler", page.StatusLabel7.Text)
            page.LeftButton.PerformClick()
            Assert.Equal(7, page.IconsListView.Items.Count)
            page.IconsListView.Items(2).Checked = True
            Assert.True(CType(page.IconsListView.Items(2).Tag, SetupItem).Value)
            Assert.False(CType(page.IconsListView.Items(3).Tag, SetupItem).Value)
        End Using
    End Sub

    <Fact>
    Public Sub UnselectedItemsKeepTheirListAcrossStarts()
        Directory.CreateDirectory(Paths.c())
        Dim items = Field(Of Dictionary(Of Type, Dictionary(Of String, Boolean)))(UnselectedItems.Instance, "items")
        items(GetType(PageTests)) = New Dictionary(Of String, Boolean) From {{"kept", True}}
        UnselectedItems.Clear()
        Try
            Assert.True(UnselectedItems.Instance.IsIgnored(GetType(PageTests), "kept"))
        Finally
            File.Delete(SeriousBit.Str.Folders.SavedObjects & "#1")
        End Try
    End Sub
End Class
