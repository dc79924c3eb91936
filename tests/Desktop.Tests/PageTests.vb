Public Class PageTests
    Inherits DesktopTest

    <Fact>
    Public Sub RegistryCommandScansFindBrokenKeysAndHijacksAndADoubleClickShowsOne()
        ' Each row: key path, value name, value ("" name = default value; no name = empty key).
        Dim values = New String(,) {
            {"emvscan_empty", Nothing, Nothing}, {"emvscan_good", "name", "plain"},
            {"emvscan_file", "path", "/emv-missing/x.dll"}, {"emvscan_link", "", "emvscan_good"},
            {"emvscan_dead", "", "emvscan_missing"}, {"emvhijack\good", "", "emvhijack"}, {"emvhijack\bad", "", "emvhijack_missing"}}
        For row As Integer = 0 To values.GetLength(0) - 1
            Using key As RegistryKey = Registry.ClassesRoot.CreateSubKey(values(row, 0))
                If values(row, 1) IsNot Nothing Then key.SetValue(values(row, 1), values(row, 2))
            End Using
        Next
        Using key As RegistryKey = Registry.ClassesRoot.OpenSubKey("emvscan_file", True)
            key.SetValue("size", 1)
        End Using
        Try
            Using form As MainForm = ShowMainForm()
                Dim scanners = Find(Of ScannerBase)(OpenCommand(Of RegistryOptionTweak)(form))
                For Each scanner As ScannerBase In scanners
                    Find(Of Button)(scanner).Single(Function(b) b.Text = "Scan").PerformClick()
                Next
                Dim found = scanners.OfType(Of RegistryScanner)().Single().Findings.Select(Function(f) f(2) & "|" & f(3)).ToList()
                Assert.Contains("emvscan_empty|", found)
                Assert.Contains("emvscan_file|path", found)
                ' A number is no path: it is not reported with the data of the path beside it.
                Assert.DoesNotContain("emvscan_file|size", found)
                Assert.Contains("emvscan_dead|", found)
                Assert.DoesNotContain(found, Function(f) f.StartsWith("emvscan_good") OrElse f.StartsWith("emvscan_link"))

                Dim hijacks As ScannerBase = scanners.OfType(Of RegistryHijackScanner)().Single()
                Dim bad = hijacks.Findings.First(Function(f) f(2) = "emvhijack\bad")
                Assert.Equal("emvhijack_missing", bad(4))
                Assert.DoesNotContain(hijacks.Findings, Function(f) f(2) = "emvhijack\good")
                Dim list As ListView = Find(Of ListView)(hijacks).Single()
                list.Items.Cast(Of ListViewItem)().First(Function(item) item.Tag Is bad).Selected = True
                Dim shown As String() = Nothing
                WhenShown(Of DetailsForm)(Sub(details)
                                              shown = {details.NameLabel.Text, CStr(CType(details.DetailsGrid.Controls(0), DataGridView).Rows(3).Cells(1).Value)}
                                              details.Close()
                                          End Sub)
                GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, {EventArgs.Empty})
                Assert.Equal({"emvhijack\bad", "emvhijack_missing"}, shown)
            End Using
        Finally
            For row As Integer = 0 To values.GetLength(0) - 1
                Registry.ClassesRoot.DeleteSubKeyTree(values(row, 0).Split("\"c)(0), False)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub BrowserCommandListsSortsAndDeletesCheckedCacheFiles()
        Dim stem As String = Path.Combine(Path.GetTempPath(), "emvcache-" & Guid.NewGuid().ToString("N"))
        Dim sizes As Integer() = {300, 100, 200}
        For index As Integer = 0 To 2
            File.WriteAllBytes(stem & index, New Byte(sizes(index) * 1024 - 1) {})
        Next
        Try
            Using form As MainForm = ShowMainForm()
                Dim page As CachePanel = OpenCommand(Of CachePanel)(form)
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
    Public Sub MiscCommandListsTheSevenCommonProblemsAndTheIconsSetTheirSwitch()
        Using form As MainForm = ShowMainForm()
            Dim page As SettingsPage = OpenCommand(Of SettingsPage)(form)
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
End Class
