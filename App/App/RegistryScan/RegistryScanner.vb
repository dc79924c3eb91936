' Scans the ClassesRoot and CurrentUser registry hives for entries that hold no data or that point
' at ClassesRoot keys that do not open, and reports each finding through RaiseVulnerability with a
' hive label, key path, value name, data and reason string. StartScan runs ScanClassesRoot first,
' then ScanCurrentUser. ScanClassesRoot sorts each top-level key onto one of three paths, and two
' of those paths walk the key's whole subtree through the recursive Check helpers. The helpers
' share their results through inherited fields rather than return values: CurrentKey,
' CurrentValue, EntryHasValue, ClassHasValue and UserKeyEmpty. A caller must reset the flag it
' needs before a walk and read it afterwards. Most try blocks rethrow FatalException and log any
' other exception, so a key that cannot be read only skips its own part of the work.
Namespace App.RegistryScan
Friend Class RegistryScanner
    Inherits ScannerBase

    ''' <summary>
    ''' Returns whether ClassesRoot has a subkey at ScanStrings.aqe() followed by keyPath. If the
    ''' open fails for any reason other than FatalException, the error is logged and the result is
    ''' False, so an unreadable key counts the same as an absent one.
    ''' </summary>
    Private Function ClassIdExists(ByVal keyPath As String) As Boolean

        Try
            If Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(ScanStrings.aqe() & keyPath) Is Nothing Then
                Return False
            Else
                Return True
            End If
        Catch oException As FatalException
            Throw
        Catch oException As Exception
            ErrorLogger.LogScanError(oException)
            'errore

            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reads every value of one ClassesRoot key and sets EntryHasValue when a string value differs
    ''' from ScanStrings.ajm(). Values that KeyValueFilter.IsInvalidValue rejects are reported with
    ''' reason awk. This method never sets EntryHasValue back to False, so the flag collects results
    ''' across every key it is called for.
    ''' </summary>
    Private Sub CheckKeyValues(ByVal keyPath As String)
        StatusLabel.Text = ScanStrings.avm() & keyPath
        StatusLabel.Refresh()
        UpdateData()

        Try
            ' When OpenSubKey returns Nothing, GetValueNames throws and the outer catch logs it,
            ' so this key adds nothing and leaves EntryHasValue as it was.
            CurrentKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(keyPath)
            For Each valueName As String In CurrentKey.GetValueNames()
                ' A value that is no string, or can't be read, counts as empty, not as the one before.
                CurrentValue = ScanStrings.ajm()
                Try
                    ' Only values of kind RegistryValueKind.String are read, so expandable
                    ' strings, multi-strings and binary data all stay at ScanStrings.ajm().
                    If CurrentKey.GetValueKind(valueName) = Microsoft.Win32.RegistryValueKind.String Then
                        CurrentValue = CurrentKey.GetValue(valueName, ScanStrings.ajm())
                    End If
                Catch oException As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.LogScanError(ex)
                End Try
                ' EntryHasValue turns True once any non-empty string value is seen anywhere under the entry;
                ' ScanClassesRoot clears it first and reports the entry if it stays False.
                If CurrentValue <> ScanStrings.ajm() Then
                    EntryHasValue = True
                    If KeyValueFilter.IsInvalidValue(CurrentValue) Then
                        RaiseVulnerability(ScanStrings.ajl(), keyPath, valueName, CurrentValue, ScanStrings.awk)
                    End If
                End If
            Next
        Catch oException As FatalException
            Throw
        Catch ex As Exception
            ErrorLogger.LogScanError(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Walks the subtree depth-first and passes each descendant through CheckKeyValues before
    ''' recursing into it, so a parent is always checked before its children. Child paths are built
    ''' by joining with ScanStrings.ajd. For example, if "A" has a child "B", and "B" has a child
    ''' "C", the method checks A+ajd+B and then A+ajd+B+ajd+C. If keyPath cannot be opened, the
    ''' error is logged and none of its children are visited. An error inside one child is caught by
    ''' that child's own calls, so the loop continues.
    ''' </summary>
    Private Sub CheckSubKeyValues(ByVal keyPath As String)

        Try
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(keyPath)
            For Each subKeyName As String In key.GetSubKeyNames()
                CheckKeyValues(keyPath & ScanStrings.ajd & subKeyName)
                CheckSubKeyValues(keyPath & ScanStrings.ajd & subKeyName)
                UpdateData()
            Next
        Catch oException As FatalException
            Throw
        Catch ex As Exception
            ErrorLogger.LogScanError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Stores the KeyHasNoValues result for one CurrentUser key in UserKeyEmpty, which
    ''' CheckUserSubKeys then uses as its stop flag.
    ''' </summary>
    Private Sub CheckUserKeyEmpty(ByVal keyPath As String)

        ' UserKeyEmpty is overwritten for every key visited, so it reflects only the last key checked.
        UserKeyEmpty = KeyHasNoValues(Microsoft.Win32.Registry.CurrentUser, keyPath)

    End Sub
    ''' <summary>
    ''' Walks a CurrentUser subtree depth-first and stops at the first descendant for which
    ''' KeyHasNoValues is False. The caller must set UserKeyEmpty to True beforehand. If every
    ''' descendant has no values, the flag stays True, and a key with no children leaves it
    ''' unchanged. For example, with children X (no values) and Y (has values), X and its subtree
    ''' are visited, then Y sets the flag to False, and neither Y's children nor any later sibling
    ''' is visited.
    ''' </summary>
    Private Sub CheckUserSubKeys(ByVal keyPath As String)

        Try
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(keyPath)
            For Each subKeyName As String In key.GetSubKeyNames()
                ' The test comes before each visit, so once a deeper call sets UserKeyEmpty to False, every
                ' level above leaves its loop at its next child.
                If Not UserKeyEmpty Then Exit For
                CheckUserKeyEmpty(keyPath & ScanStrings.ajd & subKeyName)
                CheckUserSubKeys(keyPath & ScanStrings.ajd & subKeyName)
                UpdateData()
            Next
        Catch oException As FatalException
            Throw
        Catch ex As Exception
            ErrorLogger.LogScanError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Checks one ClassesRoot key against rules chosen by the ending of its lowercased path, and
    ''' then scans its values as CheckKeyValues does, but sets ClassHasValue and reports with reason
    ''' ebj. The suffix tests are separate Ifs, so a path that matches more than one suffix is
    ''' checked by each matching rule.
    ''' </summary>
    Private Sub CheckClassKey(ByVal keyPath As String)

        StatusLabel.Text = ScanStrings.avm() & keyPath
        StatusLabel.Refresh()
        UpdateData()
        Try
            Dim defaultValue As String = ScanStrings.ajm()
            ' If the key cannot be opened, the error is logged and defaultValue keeps
            ' ScanStrings.ajm(), so the suffix rules below treat the key as having no default
            ' value.
            Try
                defaultValue = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(keyPath).GetValue(ScanStrings.ajm(), ScanStrings.ajm())
            Catch ex As Exception
                ErrorLogger.LogScanError(ex)
            End Try
            Try
                ' For suffixes avn and avp, only a default value equal to ScanStrings.ajm() is
                ' reported, with reasons avo and avq respectively.
                If keyPath.ToLower().EndsWith(ScanStrings.avn()) AndAlso defaultValue = ScanStrings.ajm() Then
                    RaiseVulnerability(ScanStrings.ajl(), keyPath, ScanStrings.ajm(), ScanStrings.ajm(), ScanStrings.avo())
                End If
                If keyPath.ToLower().EndsWith(ScanStrings.avp()) AndAlso defaultValue = ScanStrings.ajm() Then
                    RaiseVulnerability(ScanStrings.ajl(), keyPath, ScanStrings.ajm(), ScanStrings.ajm(), ScanStrings.avq)
                End If
                ' For suffix avr, a missing default value is reported with avs. A default value
                ' that starts with avt and ends with avu is looked up through ClassIdExists and
                ' reported with avv if absent. A default value of any other shape passes without
                ' further checks.
                If keyPath.ToLower().EndsWith(ScanStrings.avr()) Then
                    If defaultValue = ScanStrings.ajm() Then
                        RaiseVulnerability(ScanStrings.ajl(), keyPath, ScanStrings.ajm(), ScanStrings.ajm(), ScanStrings.avs())
                    ElseIf defaultValue.StartsWith(ScanStrings.avt()) AndAlso defaultValue.EndsWith(ScanStrings.avu()) Then
                        If Not ClassIdExists(defaultValue) Then
                            RaiseVulnerability(ScanStrings.ajl(), keyPath, ScanStrings.ajm(), ScanStrings.ajm(), ScanStrings.avv)
                        End If
                    End If
                End If
                ' For suffix avw, the default value itself is opened as a ClassesRoot path. If it
                ' does not open, the finding carries the default value as its data, with reason
                ' avy.
                If keyPath.ToLower().EndsWith(ScanStrings.avw()) Then
                    If defaultValue = ScanStrings.ajm() Then
                        RaiseVulnerability(ScanStrings.ajl(), keyPath, ScanStrings.ajm(), ScanStrings.ajm(), ScanStrings.avx())
                    Else
                        If Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(defaultValue) Is Nothing Then
                            RaiseVulnerability(ScanStrings.ajl(), keyPath, ScanStrings.ajm(), defaultValue, ScanStrings.avy())
                        End If
                    End If
                End If
                ' These four rules (suffixes avz, awb, awd and awf) differ only in reason string,
                ' and each asks KeyIsEmpty about the key itself.
                If keyPath.ToLower().EndsWith(ScanStrings.avz()) Then
                    If KeyIsEmpty(Microsoft.Win32.Registry.ClassesRoot, keyPath) Then
                        RaiseVulnerability(ScanStrings.ajl(), keyPath, ScanStrings.ajm(), ScanStrings.ajm(), ScanStrings.awa())
                    End If
                End If
                If keyPath.ToLower().EndsWith(ScanStrings.awb()) Then
                    If KeyIsEmpty(Microsoft.Win32.Registry.ClassesRoot, keyPath) Then
                        RaiseVulnerability(ScanStrings.ajl(), keyPath, ScanStrings.ajm(), ScanStrings.ajm(), ScanStrings.awc())
                    End If
                End If
                If keyPath.ToLower().EndsWith(ScanStrings.awd()) Then
                    If KeyIsEmpty(Microsoft.Win32.Registry.ClassesRoot, keyPath) Then
                        RaiseVulnerability(ScanStrings.ajl(), keyPath, ScanStrings.ajm(), ScanStrings.ajm(), ScanStrings.awe())
                    End If
                End If
                If keyPath.ToLower().EndsWith(ScanStrings.awf()) Then
                    If KeyIsEmpty(Microsoft.Win32.Registry.ClassesRoot, keyPath) Then
                        RaiseVulnerability(ScanStrings.ajl(), keyPath, ScanStrings.ajm(), ScanStrings.ajm(), ScanStrings.awg())
                    End If
                End If
                ' For suffix awh, each child is judged by its shape. A child name between avt and
                ' avu must exist under the aqe prefix. Any other child must have a default value,
                ' reported with awi if missing, and a default value of the avt/avu shape must also
                ' exist under aqe, reported with awj and the value as data.
                If keyPath.ToLower().EndsWith(ScanStrings.awh()) Then
                    For Each subKeyName As String In Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(keyPath).GetSubKeyNames()
                        If subKeyName.StartsWith(ScanStrings.avt) AndAlso subKeyName.EndsWith(ScanStrings.avu()) Then
                            ' This lookup calls OpenSubKey directly instead of going through
                            ' ClassIdExists, so an exception here goes to the catch below and ends
                            ' the loop over the remaining children.
                            If Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(ScanStrings.aqe() & subKeyName) Is Nothing Then
                                RaiseVulnerability(ScanStrings.ajl(), keyPath & ScanStrings.ajd() & subKeyName, ScanStrings.ajm(), ScanStrings.ajm(), ScanStrings.awi)
                            End If
                        Else
                            ' defaultValue is overwritten here with the child's default value, and
                            ' the value scan below does not read it. If a child cannot be opened,
                            ' the exception ends the whole child loop, not just this child.
                            defaultValue = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(keyPath & ScanStrings.ajd() & subKeyName).GetValue(ScanStrings.ajm(), ScanStrings.ajm())
                            If defaultValue = ScanStrings.ajm() Then
                                RaiseVulnerability(ScanStrings.ajl(), keyPath & ScanStrings.ajd() & subKeyName, ScanStrings.ajm(), ScanStrings.ajm(), ScanStrings.awi)
                            Else
                                If defaultValue.StartsWith(ScanStrings.avt) AndAlso defaultValue.EndsWith(ScanStrings.avu()) Then
                                    If Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(ScanStrings.aqe() & defaultValue) Is Nothing Then
                                        RaiseVulnerability(ScanStrings.ajl(), keyPath & ScanStrings.ajd() & subKeyName, ScanStrings.ajm(), defaultValue, ScanStrings.awj)
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
            Catch oException As FatalException
                Throw
            Catch ex As Exception
                ErrorLogger.LogScanError(ex)
            End Try
            ' The value scan sits outside the suffix rules' try block, so an error in those rules
            ' does not skip it. It reassigns the shared CurrentKey.
            CurrentKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(keyPath)
            For Each valueName As String In CurrentKey.GetValueNames()
                ' A value that is no string, or can't be read, counts as empty, not as the one before.
                CurrentValue = ScanStrings.ajm()
                Try
                    If CurrentKey.GetValueKind(valueName) = Microsoft.Win32.RegistryValueKind.String Then
                        CurrentValue = CurrentKey.GetValue(valueName, ScanStrings.ajm())
                    End If
                Catch oException As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.LogScanError(ex)
                End Try
                ' Same rule for ClassHasValue: one non-empty string value anywhere in the class subtree
                ' keeps the entry out of the final report in ScanClassesRoot.
                If CurrentValue <> ScanStrings.ajm() Then
                    ClassHasValue = True
                    If KeyValueFilter.IsInvalidValue(CurrentValue) Then
                        RaiseVulnerability(ScanStrings.ajl(), keyPath, valueName, CurrentValue, ScanStrings.ebj)
                    End If
                End If
            Next
        Catch oException As FatalException
            Throw
        Catch ex As Exception
            ErrorLogger.LogScanError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same depth-first order as CheckSubKeyValues but sends every descendant through
    ''' CheckClassKey. This means the suffix rules apply at every depth, and ClassHasValue collects
    ''' results from the whole subtree.
    ''' </summary>
    Private Sub CheckClassSubKeys(ByVal keyPath As String)

        Try
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(keyPath)
            For Each subKeyName As String In key.GetSubKeyNames()
                CheckClassKey(keyPath & ScanStrings.ajd() & subKeyName)
                CheckClassSubKeys(keyPath & ScanStrings.ajd & subKeyName)
                UpdateData()
            Next
        Catch oException As FatalException
            Throw
        Catch ex As Exception
            ErrorLogger.LogScanError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs both passes one after the other. ScanClassesRoot also covers a CurrentUser section of
    ''' its own before ScanCurrentUser begins.
    ''' </summary>
    Protected Overrides Sub StartScan()

        ScanClassesRoot()
        ScanCurrentUser()

    End Sub

    Public Sub ScanClassesRoot()

        StatusLabel.Text = ScanStrings.auw
        StatusLabel.Refresh()
        UpdateData()

        Try

            For Each KeyName In Microsoft.Win32.Registry.ClassesRoot.GetSubKeyNames()
                Try
                    ' Top-level names whose lowercased form equals any of the strings aux through
                    ' ave are skipped entirely.
                    If KeyName.ToLower() <> ScanStrings.aux() AndAlso KeyName.ToLower() <> ScanStrings.auy() AndAlso KeyName.ToLower() <> ScanStrings.auz() AndAlso KeyName.ToLower() <> ScanStrings.ava() AndAlso KeyName.ToLower() <> ScanStrings.avb() AndAlso KeyName.ToLower() <> ScanStrings.avc() AndAlso KeyName.ToLower() <> ScanStrings.avd() AndAlso KeyName.ToLower() <> ScanStrings.ave() Then
                        StatusLabel.Text = ScanStrings.avf & KeyName
                        StatusLabel.Refresh()
                        UpdateData()
                        ' An empty key is reported with avg and not examined further, so only
                        ' non-empty keys reach the two branches below, and names starting with aqu
                        ' are matched case-sensitively.
                        If KeyIsEmpty(Microsoft.Win32.Registry.ClassesRoot, KeyName) Then
                            RaiseVulnerability(ScanStrings.ajl(), KeyName, ScanStrings.ajm(), ScanStrings.ajm(), ScanStrings.avg())
                        ElseIf KeyName.StartsWith(ScanStrings.aqu()) Then
                            ' CurrentKey is a shared field that CheckKeyValues and CheckClassKey
                            ' reassign, so it must be read here before those calls.
                            CurrentKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(KeyName)

                            ' A key with a default value other than ScanStrings.ajm() treats that
                            ' value as a ClassesRoot path that must open, otherwise it is reported
                            ' with aut. A key whose default value equals ajm must instead hold a
                            ' string value somewhere in its subtree, otherwise it is reported with
                            ' avh.
                            If CurrentKey.GetValue(ScanStrings.ajm(), ScanStrings.ajm()) <> ScanStrings.ajm() Then

                                ' GetValue is read three times from the same key, and each time it
                                ' yields the default value, used both as the path to open and as
                                ' the reported data.
                                If (Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(CurrentKey.GetValue(ScanStrings.ajm(), ScanStrings.ajm()))) Is Nothing Then
                                    RaiseVulnerability(ScanStrings.ajl(), KeyName, ScanStrings.ajm(), CurrentKey.GetValue(ScanStrings.ajm(), ScanStrings.ajm()), ScanStrings.aut)
                                End If
                            Else
                                ' Without this reset, a value found in an earlier entry would
                                ' leave the flag True and hide an empty later entry.
                                EntryHasValue = False
                                CheckKeyValues(KeyName)
                                CheckSubKeyValues(KeyName)
                                If Not EntryHasValue Then
                                    RaiseVulnerability(ScanStrings.ajl(), KeyName, ScanStrings.ajm(), ScanStrings.ajm(), ScanStrings.avh())
                                End If

                            End If


                        Else
                            'all the others
                            ClassHasValue = False
                            ' Every other non-empty key goes through its own suffix rules and
                            ' value scan, then through every descendant. The entry is reported
                            ' with avi if no string value other than ScanStrings.ajm() turns up
                            ' anywhere in the subtree.
                            CheckClassKey(KeyName)
                            CheckClassSubKeys(KeyName)
                            If Not ClassHasValue Then
                                RaiseVulnerability(ScanStrings.ajl(), KeyName, ScanStrings.ajm(), ScanStrings.ajm(), ScanStrings.avi())
                            End If
                        End If
                    End If


                Catch oException As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.LogScanError(ex)
                End Try
            Next

        Catch oException As FatalException
            Throw
        Catch ex As Exception
            ErrorLogger.LogScanError(ex)
        End Try


        StatusLabel.Text = ScanStrings.avj
        StatusLabel.Refresh()
        UpdateData()

        'currentuser tree
        Try
            ' Child names are listed from the CurrentUser path auo, but each child is opened as
            ' auq followed by its name. If auo does not open, the exception is logged and this
            ' whole loop is skipped.
            For Each KeyName In Microsoft.Win32.Registry.CurrentUser.OpenSubKey(ScanStrings.auo()).GetSubKeyNames()
                Try
                    StatusLabel.Text = ScanStrings.avk() & KeyName
                    StatusLabel.Refresh()
                    UpdateData()

                    ' An empty child is reported with avl. A child for which KeyHasNoValues is
                    ' True is walked by CheckUserSubKeys and reported with the same reason only if
                    ' the walk ends with UserKeyEmpty still True. A child with values is not
                    ' reported. The first child relies on UserKeyEmpty already being True when the
                    ' loop starts.
                    If KeyIsEmpty(Microsoft.Win32.Registry.CurrentUser, ScanStrings.auq & KeyName) Then
                        RaiseVulnerability(ScanStrings.ajn(), ScanStrings.auq() & KeyName, ScanStrings.ajm(), ScanStrings.ajm(), ScanStrings.avl)
                    ElseIf KeyHasNoValues(Microsoft.Win32.Registry.CurrentUser, ScanStrings.auq() & KeyName) Then
                        CheckUserSubKeys(ScanStrings.auq() & KeyName)
                        If UserKeyEmpty Then
                            RaiseVulnerability(ScanStrings.ajn(), ScanStrings.auq & KeyName, ScanStrings.ajm(), ScanStrings.ajm(), ScanStrings.avl())
                        End If
                        ' Reset for the next entry, because CheckUserSubKeys visits nothing while
                        ' UserKeyEmpty is False.
                        UserKeyEmpty = True
                    End If
                Catch oException As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.LogScanError(ex)
                End Try
            Next

        Catch oException As FatalException
            Throw
        Catch ex As Exception
            ErrorLogger.LogScanError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Checks two subkeys, ending in aur and auv, under each child of the CurrentUser path auo
    ''' against ClassesRoot. The child itself is reported with aut when neither subkey exists with
    ''' values.
    ''' </summary>
    Public Sub ScanCurrentUser()

        StatusLabel.Text = ScanStrings.aun()
        StatusLabel.Refresh()
        UpdateData()

        Try
            CurrentKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(ScanStrings.auo())
            For Each KeyName In CurrentKey.GetSubKeyNames()
                Dim subKey As Microsoft.Win32.RegistryKey
                Dim hasFirstKey As Boolean = False
                Dim hasSecondKey As Boolean = False
                StatusLabel.Text = ScanStrings.aup() & KeyName
                StatusLabel.Refresh()
                UpdateData()
                Try
                    ' hasFirstKey stays False when the subkey is absent or when KeyHasNoValues returns True
                    ' for it. In both cases its values are not read.
                    subKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(ScanStrings.auq() & KeyName & ScanStrings.aur())
                    If subKey Is Nothing Then
                        hasFirstKey = False
                    Else
                        If KeyHasNoValues(Microsoft.Win32.Registry.CurrentUser, ScanStrings.auq() & KeyName & ScanStrings.aur()) Then
                            hasFirstKey = False
                        Else
                            hasFirstKey = True
                            For Each valueName In subKey.GetValueNames
                                Try
                                    ' In the aur subkey, every value except the one named aus
                                    ' (compared lowercased) must hold data naming a ClassesRoot
                                    ' key under the prefix auu. Data equal to ScanStrings.ajm() is
                                    ' reported without data, and a target that does not open is
                                    ' reported with the data included.
                                    If valueName.ToLower() <> ScanStrings.aus() Then
                                        ' Assigning to a String converts the stored value. A value
                                        ' that cannot be converted throws, the per-value catch
                                        ' logs it, and only that value is skipped.
                                        Dim valueData As String = subKey.GetValue(valueName, ScanStrings.ajm())
                                        If valueData = ScanStrings.ajm() Then
                                            RaiseVulnerability(ScanStrings.ajn(), ScanStrings.auq() & KeyName & ScanStrings.aur(), valueName, ScanStrings.ajm(), ScanStrings.aut)
                                        ElseIf (Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(ScanStrings.auu() & valueData)) Is Nothing Then
                                            RaiseVulnerability(ScanStrings.ajn(), ScanStrings.auq() & KeyName & ScanStrings.aur(), valueName, valueData, ScanStrings.aut)
                                        End If
                                    End If
                                Catch oException As FatalException
                                    Throw
                                Catch ex As Exception
                                    ErrorLogger.LogScanError(ex)
                                End Try
                            Next
                        End If
                    End If
                Catch oException As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.LogScanError(ex)
                End Try
                Try
                    subKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(ScanStrings.auq() & KeyName & ScanStrings.auv())
                    If subKey Is Nothing Then
                        hasSecondKey = False
                    Else
                        If KeyHasNoValues(Microsoft.Win32.Registry.CurrentUser, ScanStrings.auq() & KeyName & ScanStrings.auv()) Then
                            hasSecondKey = False
                        Else
                            hasSecondKey = True
                            For Each valueName In subKey.GetValueNames
                                Try
                                    ' In the auv subkey, the value names themselves, not their
                                    ' data, are opened as ClassesRoot paths, and each name that
                                    ' does not open is reported.
                                    If Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(valueName) Is Nothing Then
                                        RaiseVulnerability(ScanStrings.ajn(), ScanStrings.auq() & KeyName & ScanStrings.auv(), valueName, ScanStrings.ajm(), ScanStrings.aut)
                                    End If
                                Catch oException As FatalException
                                    Throw
                                Catch ex As Exception
                                    ErrorLogger.LogScanError(ex)
                                End Try
                            Next
                        End If
                    End If
                Catch oException As FatalException
                    Throw
                Catch ex As Exception
                    ErrorLogger.LogScanError(ex)
                End Try
                ' For example, if aur is absent and auv exists but KeyHasNoValues is True for it,
                ' both flags are False and the entry is reported. An exception before a flag is
                ' set also leaves it False. If either subkey holds values, the entry is not
                ' reported, although its individual values may be.
                If Not hasFirstKey AndAlso Not hasSecondKey Then
                    RaiseVulnerability(ScanStrings.ajn(), ScanStrings.auq() & KeyName, ScanStrings.ajm(), ScanStrings.ajm(), ScanStrings.aut)
                End If
            Next
        Catch oException As FatalException
            Throw
        Catch ex As Exception
            ErrorLogger.LogScanError(ex)
        End Try

    End Sub

End Class
End Namespace
