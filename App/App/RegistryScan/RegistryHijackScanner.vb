' Walks the CLSID, ProgID and AppID trees under HKEY_CLASSES_ROOT and raises a finding for a
' subkey whose default value is missing, fails KeyValueFilter.IsInvalidValue, names a key that
' does not exist, or has the Rundll32Prefix/Rundll32Suffix shape and is rejected by
' IsSafeCommandLine. StartScan runs DoScan, which lists each root's subkeys and hands each
' top-level entry to a recursive walker. The walker visits subkeys depth-first and passes each
' full path to a per-path checker that dispatches on the path's lowercased suffix. CurrentTask and
' the status label report progress, and UpdateData is called as entries and subkeys are processed.
' Ordinary exceptions are logged and the scan carries on, while every FatalException catch
' rethrows so it can end the scan.
Imports System.IO
Imports Microsoft.Win32

Namespace App.RegistryScan

Friend Class RegistryHijackScanner
    Inherits ScannerBase

    Public Sub New()
        IsCancelable = True
    End Sub

    ''' <summary>
    ''' Accepts a command line when it exactly matches TrustedCommandLine, or when the string
    ''' appended to ClsidPrefix, AppIdPrefix or ProgIdPrefix names an existing HKEY_CLASSES_ROOT
    ''' key. String.Equals with two strings is ordinal and case-sensitive, so a match that differs
    ''' only in case falls through to the key lookups. ret stays False when a non-fatal exception is
    ''' logged, so a registry error makes the caller treat the value as unsafe and raise a finding.
    ''' </summary>
    Private Shared Function IsSafeCommandLine(ByVal commandLine As String) As Boolean
        Dim ret As Boolean = False
        Try
            If String.Equals(commandLine, ScanStrings.TrustedCommandLine()) Then
                Return True
            End If
            ' AndAlso short-circuits, so the first prefix whose key exists skips the remaining
            ' lookups; only when all three keys are missing is False returned.
            If _
                Not KeyExists(ScanStrings.ClsidPrefix() & commandLine) AndAlso _
                    Not KeyExists(ScanStrings.AppIdPrefix() & commandLine) AndAlso _
                    Not KeyExists(ScanStrings.ProgIdPrefix() & commandLine) Then
                Return False
            End If
            ret = True
        Catch fatal As FatalException
            Throw
        Catch ex As Exception
            ErrorLogger.Log(ex)
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' OpenSubKey returns Nothing for a missing key instead of throwing, which is what turns this
    ''' into an existence test; Using disposes the key only when one was opened.
    ''' </summary>
    Private Shared Function KeyExists(ByVal keyPath As String) As Boolean
        Using key As RegistryKey = Registry.ClassesRoot.OpenSubKey(keyPath)
            Return key IsNot Nothing
        End Using
    End Function

    ''' <summary>The key's default value, or DefaultValueName when it has none; a missing key throws.</summary>
    Private Shared Function ReadDefaultValue(ByVal keyPath As String) As String
        ' Because the fallback passed to GetValue equals the value name, callers detect absence by
        ' comparing against DefaultValueName(); a stored value equal to that string is
        ' indistinguishable from none. A value that CStr cannot convert throws, and the caller
        ' logs it.
        Using key As RegistryKey = Registry.ClassesRoot.OpenSubKey(keyPath, False)
            Return CStr(key.GetValue(ScanStrings.DefaultValueName(), ScanStrings.DefaultValueName()))
        End Using
    End Function

    ''' <summary>The names of the key's subkeys; a missing key throws.</summary>
    Private Shared Function ReadSubKeyNames(ByVal keyPath As String) As String()
        ' The name array is returned before Using disposes the key, so it stays valid for the
        ' caller.
        Using key As RegistryKey = Registry.ClassesRoot.OpenSubKey(keyPath, False)
            Return key.GetSubKeyNames()
        End Using
    End Function

    ''' <summary>
    ''' Runs three passes in fixed order, CLSID, ProgID, then AppID. Each pass has its own outer
    ''' Try, so failing to list one root still lets the later passes run. Within a pass, each
    ''' top-level entry has its own Try, so one bad entry is logged and the loop continues with the
    ''' next.
    ''' </summary>
    Private Sub DoScan()
        GetStatusLabel().Text = ScanStrings.IndexingText()
        UpdateData()
        Try
            For Each name As String In ReadSubKeyNames(ScanStrings.ClsidRoot())
                ' CurrentTask holds the top-level entry name for the whole subtree walk; the
                ' status label and UpdateData show it before the walk begins.
                CurrentTask = name
                GetStatusLabel().Text = ScanStrings.ClsidStatusPrefix() & CurrentTask
                UpdateData()
                Try
                    ' The CLSID walker receives the bare entry name as well as the full path, so
                    ' InprocServer findings can be reported at the entry's top-level CLSID key.
                    ' The entry key itself is never checked; only its descendants reach
                    ' DoScanClsid.
                    DoScanClsidRecursive(CurrentTask, ScanStrings.ClsidPrefix() & CurrentTask)
                    UpdateData()
                Catch fatal As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.Log(ex)
                End Try
            Next
        Catch fatal As FatalException
            Throw
        Catch ex As Exception
            ErrorLogger.Log(ex)
        End Try

        Try
            ' Names come from ProgIdRoot but walk paths are built from ProgIdPrefix; a name with
            ' no key under ProgIdPrefix makes ReadSubKeyNames throw inside the walker, which logs
            ' it and returns.
            For Each name As String In ReadSubKeyNames(ScanStrings.ProgIdRoot())
                CurrentTask = name
                GetStatusLabel().Text = ScanStrings.ProgIdStatusPrefix() & CurrentTask
                UpdateData()
                Try
                    DoScanProgIdRecursive(ScanStrings.ProgIdPrefix() & CurrentTask)
                    UpdateData()
                Catch fatal As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.Log(ex)
                End Try
            Next
        Catch fatal As FatalException
            Throw
        Catch ex As Exception
            ErrorLogger.Log(ex)
        End Try

        Try
            For Each name As String In ReadSubKeyNames(ScanStrings.AppIdRoot())
                CurrentTask = name
                GetStatusLabel().Text = ScanStrings.AppIdStatusPrefix() & CurrentTask
                UpdateData()
                Try
                    DoScanAppIdRecursive(ScanStrings.AppIdPrefix() & CurrentTask)
                    UpdateData()
                Catch fatal As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.Log(ex)
                End Try
            Next
        Catch fatal As FatalException
            Throw
        Catch ex As Exception
            ErrorLogger.Log(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks one CLSID subkey path against a series of suffix tests on the lowercased path, so a
    ''' suffix string containing upper-case letters can never match. The blocks are separate Ifs
    ''' rather than ElseIf, so a path ending in more than one suffix runs each matching block, and
    ''' each block has its own Try so a failed read in one does not skip the next.
    ''' </summary>
    Private Sub DoScanClsid(ByVal name As String, ByVal keyPath As String)
        Try
            Dim value As String
            If (keyPath.ToLower().EndsWith(ScanStrings.InprocServerSuffix())) Then
                ' The empty-key finding uses keyPath itself, while the value findings below use
                ' ClsidPrefix & name, the top-level CLSID key rather than this subkey.
                If KeyHasNoValues(Registry.ClassesRoot, keyPath) Then
                    RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), ScanStrings.DefaultValueName(), _
                                        ScanStrings.EmptyInprocServerText(), ScanStrings.FindingGroup())
                End If
                Try
                    value = ReadDefaultValue(keyPath)
                    ' A value equal to DefaultValueName() means ReadDefaultValue found nothing;
                    ' unlike the other blocks, this block raises no finding for that case and
                    ' skips both checks.
                    If value <> ScanStrings.DefaultValueName() Then
                        ' A value with the Rundll32Prefix/Rundll32Suffix shape is judged only by
                        ' IsSafeCommandLine; KeyValueFilter is consulted only for values without
                        ' that shape. StartsWith and EndsWith with one string argument compare
                        ' case-sensitively under the current culture.
                        If (value.StartsWith( _
                                        ScanStrings.Rundll32Prefix()) AndAlso _
                            value.EndsWith(ScanStrings.Rundll32Suffix())) Then
                            If Not IsSafeCommandLine(value) Then
                                RaiseVulnerability(ScanStrings.RegistryCategory(), ScanStrings.ClsidPrefix() & name, ScanStrings.DefaultValueName(), value, _
                                                    ScanStrings.BadInprocServerText(), ScanStrings.FindingGroup())
                            End If
                        ElseIf KeyValueFilter.IsInvalidValue(value) Then
                            RaiseVulnerability(ScanStrings.RegistryCategory(), ScanStrings.ClsidPrefix() & name, ScanStrings.DefaultValueName(), value, _
                                                ScanStrings.BadInprocServerText(), ScanStrings.FindingGroup())
                        End If
                    End If
                Catch fatal As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.Log(ex)
                End Try
            End If

            ' A missing value is itself a finding. A rundll32-shaped value goes through
            ' IsSafeCommandLine; any other value is treated as a subkey path under
            ' HKEY_CLASSES_ROOT and flagged when no such key exists, for example a value Foo with
            ' no HKEY_CLASSES_ROOT\Foo key raises BadShellFolderText at keyPath.
            If (keyPath.ToLower().EndsWith(ScanStrings.ShellFolderSuffix())) Then
                Try
                    value = ReadDefaultValue(keyPath)
                    If value = ScanStrings.DefaultValueName() Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), ScanStrings.DefaultValueName(), _
                                            ScanStrings.EmptyShellFolderText(), ScanStrings.FindingGroup())
                    ElseIf value.StartsWith(ScanStrings.Rundll32Prefix()) AndAlso value.EndsWith(ScanStrings.Rundll32Suffix()) Then
                        If Not IsSafeCommandLine(value) Then
                            RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), value, _
                                                ScanStrings.BadShellFolderText(), ScanStrings.FindingGroup())
                        End If
                    Else
                        ' An exception from KeyExists is logged and raises no finding for this
                        ' value.
                        Try
                            If Not KeyExists(value) Then
                                RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), value, _
                                                    ScanStrings.BadShellFolderText(), ScanStrings.FindingGroup())
                            End If
                        Catch fatal As FatalException
                            Throw
                        Catch ex As Exception
                            ErrorLogger.Log(ex)
                        End Try
                    End If
                Catch fatal As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.Log(ex)
                End Try
            End If

            ' Same three-way check as the ShellFolder block, reported with the ShellBand texts.
            If (keyPath.ToLower().EndsWith(ScanStrings.ShellBandSuffix())) Then
                Try
                    value = ReadDefaultValue(keyPath)
                    If value = ScanStrings.DefaultValueName() Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), ScanStrings.DefaultValueName(), _
                                            ScanStrings.EmptyShellBandText(), ScanStrings.FindingGroup())
                    ElseIf value.StartsWith( _
                        ScanStrings.Rundll32Prefix()) AndAlso value.EndsWith(ScanStrings.Rundll32Suffix()) Then
                        If Not IsSafeCommandLine(value) Then
                            RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), value, _
                                                ScanStrings.BadShellBandText(), ScanStrings.FindingGroup())
                        End If
                    Else
                        Try
                            If Not KeyExists(value) Then
                                RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), value, _
                                                    ScanStrings.BadShellBandText(), ScanStrings.FindingGroup())
                            End If
                        Catch fatal As FatalException
                            Throw
                        Catch ex As Exception
                            ErrorLogger.Log(ex)
                        End Try
                    End If
                Catch fatal As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.Log(ex)
                End Try
            End If

            ' Only a missing value or an unsafe rundll32-shaped value is flagged; other command
            ' lines pass without a KeyValueFilter check. AndAlso calls IsSafeCommandLine only when
            ' the shape matches, so ordinary commands cause no extra registry lookups.
            If (keyPath.ToLower().EndsWith(ScanStrings.CommandSuffix())) Then
                Try
                    value = ReadDefaultValue(keyPath)
                    If value = ScanStrings.DefaultValueName() Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), ScanStrings.DefaultValueName(), _
                                            ScanStrings.EmptyCommandText(), ScanStrings.FindingGroup())
                    ElseIf value.StartsWith(ScanStrings.Rundll32Prefix()) AndAlso value.EndsWith(ScanStrings.Rundll32Suffix()) AndAlso Not IsSafeCommandLine(value) Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), value, _
                                            ScanStrings.BadCommandText(), ScanStrings.FindingGroup())
                    End If
                Catch fatal As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.Log(ex)
                End Try
            End If

            ' This block and the DownloadShellExt and Handler blocks after it have no rundll32
            ' test: a missing value is a finding, and a present value is judged only by
            ' KeyValueFilter.IsInvalidValue.
            If (keyPath.ToLower().EndsWith(ScanStrings.SymbolicLinkSuffix())) Then
                Try
                    value = ReadDefaultValue(keyPath)
                    If value = ScanStrings.DefaultValueName() Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), ScanStrings.DefaultValueName(), _
                                            ScanStrings.EmptySymbolicLinkText(), ScanStrings.FindingGroup())
                    ElseIf KeyValueFilter.IsInvalidValue(value) Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), value, _
                                            ScanStrings.BadSymbolicLinkText(), ScanStrings.FindingGroup())
                    End If
                Catch fatal As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.Log(ex)
                End Try
            End If

            If (keyPath.ToLower().EndsWith(ScanStrings.DownloadShellExtSuffix())) Then
                Try
                    value = ReadDefaultValue(keyPath)
                    If value = ScanStrings.DefaultValueName() Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), ScanStrings.DefaultValueName(), _
                                            ScanStrings.EmptyDownloadShellExtText(), ScanStrings.FindingGroup())
                    ElseIf KeyValueFilter.IsInvalidValue(value) Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), value, _
                                            ScanStrings.BadDownloadShellExtText(), ScanStrings.FindingGroup())
                    End If
                Catch fatal As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.Log(ex)
                End Try
            End If

            If (keyPath.ToLower().EndsWith(ScanStrings.HandlerSuffix())) Then
                Try
                    value = ReadDefaultValue(keyPath)
                    If value = ScanStrings.DefaultValueName() Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), ScanStrings.DefaultValueName(), _
                                            ScanStrings.EmptyHandlerText(), ScanStrings.FindingGroup())
                    ElseIf KeyValueFilter.IsInvalidValue(value) Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), value, _
                                            ScanStrings.BadHandlerText(), ScanStrings.FindingGroup())
                    End If
                Catch fatal As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.Log(ex)
                End Try
            End If

            ' Same rule as the Command block: only a missing value or a rundll32-shaped value
            ' rejected by IsSafeCommandLine is flagged.
            If (keyPath.ToLower().EndsWith(ScanStrings.PersistentHandlerSuffix())) Then
                Try
                    value = ReadDefaultValue(keyPath)
                    If value = ScanStrings.DefaultValueName() Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), ScanStrings.DefaultValueName(), _
                                            ScanStrings.EmptyPersistentHandlerText(), ScanStrings.FindingGroup())
                    ElseIf value.StartsWith(ScanStrings.Rundll32Prefix()) AndAlso value.EndsWith(ScanStrings.Rundll32Suffix()) AndAlso Not IsSafeCommandLine(value) Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), value, _
                                            ScanStrings.BadPersistentHandlerText(), ScanStrings.FindingGroup())
                    End If
                Catch fatal As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.Log(ex)
                End Try
            End If

            ' Unlike the InprocServer block, findings here use keyPath, there is no KeyHasNoValues
            ' test, and a missing value is reported. A rundll32-shaped value is judged only by
            ' IsSafeCommandLine, anything else by KeyValueFilter.
            If (keyPath.ToLower().EndsWith(ScanStrings.LocalServerSuffix())) Then
                Try
                    value = ReadDefaultValue(keyPath)
                    If value = ScanStrings.DefaultValueName() Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), ScanStrings.DefaultValueName(), _
                                            ScanStrings.EmptyLocalServerText(), ScanStrings.FindingGroup())
                    ElseIf value.StartsWith( _
                        ScanStrings.Rundll32Prefix()) AndAlso value.EndsWith(ScanStrings.Rundll32Suffix()) Then
                        If Not IsSafeCommandLine(value) Then
                            RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), value, _
                                                ScanStrings.BadLocalServerText(), ScanStrings.FindingGroup())
                        End If
                    ElseIf KeyValueFilter.IsInvalidValue(value) Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), value, _
                                            ScanStrings.BadLocalServerText(), ScanStrings.FindingGroup())
                    End If
                Catch fatal As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.Log(ex)
                End Try
            End If
        Catch fatal As FatalException
            Throw
        Catch ex As Exception
            ErrorLogger.Log(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Depth-first preorder walk: each subkey is checked before its own subkeys are walked, and
    ''' name passes down unchanged so findings anywhere in the subtree can refer to the top-level
    ''' CLSID. For base B, child S and grandchild G, DoScanClsid sees B+KeyPathSeparator+S, then
    ''' B+KeyPathSeparator+S+KeyPathSeparator+G. Each subkey has its own Try, so an exception in one
    ''' subtree is logged and the siblings are still visited. Recursion depth equals the key nesting
    ''' depth.
    ''' </summary>
    Private Sub DoScanClsidRecursive(ByVal name As String, ByVal baseKeyPath As String)
        ' ex is a local, so the Catch ex clauses below assign to it instead of declaring a new
        ' variable.
        Dim ex As Exception
        Try
            For Each subName As String In ReadSubKeyNames(baseKeyPath)
                Try
                    DoScanClsid(name, baseKeyPath & ScanStrings.KeyPathSeparator() & subName)
                    DoScanClsidRecursive(name, baseKeyPath & ScanStrings.KeyPathSeparator() & subName)
                    UpdateData()
                Catch fatal As FatalException
                    Throw
                Catch ex
                    ErrorLogger.Log(ex)
                End Try
            Next
        Catch fatal As FatalException
            Throw
        Catch ex
            ErrorLogger.Log(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks one AppID subkey path; as in DoScanClsid, the suffix blocks are independent Ifs, each
    ''' with its own Try.
    ''' </summary>
    Private Sub DoScanAppid(ByVal keyPath As String)
        Try
            Dim value As String
            If (keyPath.ToLower().EndsWith(ScanStrings.CommandSuffix())) Then
                Try
                    value = ReadDefaultValue(keyPath)
                    If value = ScanStrings.DefaultValueName() Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), ScanStrings.DefaultValueName(), _
                                            ScanStrings.EmptyCommandText(), ScanStrings.FindingGroup())
                    ElseIf value.StartsWith(ScanStrings.Rundll32Prefix()) AndAlso value.EndsWith(ScanStrings.Rundll32Suffix()) Then
                        Try
                            If Not KeyExists(ScanStrings.ProgIdPrefix() & value) Then
                                RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), value, _
                                                    ScanStrings.BadCommandText(), ScanStrings.FindingGroup())
                            End If
                        Catch fatal As FatalException
                            Throw
                        Catch ex As Exception
                            ErrorLogger.Log(ex)
                        End Try
                    End If
                Catch fatal As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.Log(ex)
                End Try
            End If
            ' A missing icon value is a finding; a present one is flagged only if it is
            ' rundll32-shaped and IsSafeCommandLine rejects it.
            If (keyPath.ToLower().EndsWith(ScanStrings.DefaultIconSuffix())) Then
                Try
                    value = ReadDefaultValue(keyPath)
                    If value = ScanStrings.DefaultValueName() Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), ScanStrings.DefaultValueName(), _
                                ScanStrings.EmptyDefaultIconText(), ScanStrings.FindingGroup())
                    ElseIf value.StartsWith(ScanStrings.Rundll32Prefix()) AndAlso value.EndsWith(ScanStrings.Rundll32Suffix()) AndAlso Not IsSafeCommandLine(value) Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), value, _
                                ScanStrings.BadDefaultIconText(), ScanStrings.FindingGroup())
                    End If
                Catch fatal As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.Log(ex)
                End Try
            End If
        Catch fatal As FatalException
            Throw
        Catch ex As Exception
            ErrorLogger.Log(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same depth-first preorder walk as DoScanClsidRecursive, but the loop has no per-subkey Try.
    ''' DoScanAppid and the recursive call log their own errors, so those do not stop the loop, but
    ''' a non-fatal exception from listing subkeys or from UpdateData ends this level, and the
    ''' remaining siblings are not visited.
    ''' </summary>
    Private Sub DoScanAppIdRecursive(ByVal baseKeyPath As String)
        Dim ex As Exception
        Try
            Try
                For Each subName As String In ReadSubKeyNames(baseKeyPath)
                    DoScanAppid(baseKeyPath & ScanStrings.KeyPathSeparator() & subName)
                    DoScanAppIdRecursive(baseKeyPath & ScanStrings.KeyPathSeparator() & subName)
                    UpdateData()
                Next
            Catch fatal As FatalException
                Throw
            Catch ex
                ErrorLogger.Log(ex)
            End Try
        Catch fatal As FatalException
            Throw
        Catch ex
            ErrorLogger.Log(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks one ProgID subkey path with independent LibraryPath and Folder suffix blocks, each
    ''' logging its own errors.
    ''' </summary>
    Private Sub DoScanProgId(ByVal keyPath As String)
        Try
            Dim value As String
            If (keyPath.ToLower().EndsWith(ScanStrings.LibraryPathSuffix())) Then
                Try
                    value = ReadDefaultValue(keyPath)
                    If value = ScanStrings.DefaultValueName() Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), ScanStrings.DefaultValueName(), _
                                            ScanStrings.EmptyLibraryPathText(), ScanStrings.FindingGroup())
                    Else
                        ' When the value's last path segment is one character long, that segment
                        ' is dropped before validation, and the finding then reports the shortened
                        ' value. Example: C:\lib\x has file name x, length 1, so C:\lib is
                        ' checked; C:\lib\x.dll has file name length 5 and is checked whole.
                        If Path.GetFileName(value).Length = 1 Then
                            value = Path.GetDirectoryName(value)
                        End If
                        If KeyValueFilter.IsInvalidValue(value) Then
                            RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), value, _
                                                ScanStrings.BadLibraryPathText(), ScanStrings.FindingGroup())
                        End If
                    End If
                Catch fatal As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.Log(ex)
                End Try
            End If
            ' A missing value is a finding; a present one is judged only by
            ' KeyValueFilter.IsInvalidValue.
            If (keyPath.ToLower().EndsWith(ScanStrings.FolderSuffix())) Then
                Try
                    value = ReadDefaultValue(keyPath)
                    If value = ScanStrings.DefaultValueName() Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), ScanStrings.DefaultValueName(), _
                                            ScanStrings.EmptyFolderText(), ScanStrings.FindingGroup())
                    ElseIf KeyValueFilter.IsInvalidValue(value) Then
                        RaiseVulnerability(ScanStrings.RegistryCategory(), keyPath, ScanStrings.DefaultValueName(), value, _
                                            ScanStrings.BadFolderText(), ScanStrings.FindingGroup())
                    End If
                Catch fatal As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.Log(ex)
                End Try
            End If
        Catch fatal As FatalException
            Throw
        Catch ex As Exception
            ErrorLogger.Log(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same walk as DoScanAppIdRecursive, with a single Try around the loop, so a non-fatal
    ''' exception from listing or UpdateData ends this level.
    ''' </summary>
    Private Sub DoScanProgIdRecursive(ByVal baseKeyPath As String)
        Try
            For Each progid As String In ReadSubKeyNames(baseKeyPath)
                DoScanProgId(baseKeyPath & ScanStrings.KeyPathSeparator() & progid)
                DoScanProgIdRecursive(baseKeyPath & ScanStrings.KeyPathSeparator() & progid)
                UpdateData()
            Next
        Catch fatal As FatalException
            Throw
        Catch ex As Exception
            ErrorLogger.Log(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the whole scan synchronously on the caller's thread; it returns when all three passes
    ''' finish or when a FatalException escapes.
    ''' </summary>
    Protected Overrides Sub StartScan()
        DoScan()
    End Sub

End Class
End Namespace
