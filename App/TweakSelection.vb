' Defines five private option profiles nested in TweakSelection, each deriving from OptionBase and
' overriding the same members: an eight-byte payload from GetBinaryData, eight Boolean flags, a
' decoded name and an arguments string. None of them holds fields or state; every answer is a
' constant. Taken in declared order (Disabled, Standard, Extended, Advanced, Full), the set of
' flags that return True only grows. It starts empty, then adds default, supported and restart,
' then experimental, then reversible and advanced, and finally hidden and elevation. The payloads
' differ only in their second and third bytes, and Disabled and Standard return identical bytes.
Partial Public Class TweakSelection : Inherits ComponentBase : Implements EnhanceMyVista.Interfaces.ISelectTweaker


#Region "Nested type: DisabledProfile"

    ''' <summary>
    ''' Every flag here returns False, and the payload matches StandardProfile's, so the flags are
    ''' the only thing that sets this profile apart from StandardProfile.
    ''' </summary>
    Private Class DisabledProfile
        Inherits TweakSelection.OptionBase
        Protected Overrides Function GetBinaryData() As Byte()
            ' New Byte(7) declares an upper bound of 7, giving eight elements. A new array is
            ' built on each call, so a caller that changes the returned bytes does not change what
            ' later calls return.
            Return New Byte(7) {144, 18, 1, 128, 16, 0, 0, 0}
        End Function

        Protected Overrides Function IsDefault() As Boolean
            Return False
        End Function

        Protected Overrides Function IsSupported() As Boolean
            Return False
        End Function

        Protected Overrides Function RequiresRestart() As Boolean
            Return False
        End Function

        Protected Overrides Function IsReversible() As Boolean
            Return False
        End Function

        Protected Overrides Function IsAdvanced() As Boolean
            Return False
        End Function

        Protected Overrides Function IsHidden() As Boolean
            Return False
        End Function

        Protected Overrides Function NeedsElevation() As Boolean
            Return False
        End Function

        Protected Overrides Function IsExperimental() As Boolean
            Return False
        End Function

        Public Overrides Function GetDecodedName() As String
            ' Every profile in this class returns the same empty string here, so the name cannot
            ' tell profiles apart.
            Return ("")
        End Function

        Public Overrides Function GetArguments() As String
            ' This returns a null reference, not an empty String, so callers of GetArguments get
            ' Nothing while GetDecodedName gives them a String instance.
            Return Nothing
        End Function
    End Class

#End Region

#Region "Nested type: StandardProfile"

    ''' <summary>
    ''' IsDefault, IsSupported and RequiresRestart return True and the other five flags return
    ''' False. The payload is byte for byte the same as DisabledProfile's.
    ''' </summary>
    Private Class StandardProfile
        Inherits TweakSelection.OptionBase
        Protected Overrides Function GetBinaryData() As Byte()
            Return New Byte(7) {144, 18, 1, 128, 16, 0, 0, 0}
        End Function

        Protected Overrides Function IsDefault() As Boolean
            Return True
        End Function

        Protected Overrides Function IsSupported() As Boolean
            Return True
        End Function

        Protected Overrides Function RequiresRestart() As Boolean
            Return True
        End Function

        Protected Overrides Function IsReversible() As Boolean
            Return False
        End Function

        Protected Overrides Function IsAdvanced() As Boolean
            Return False
        End Function

        Protected Overrides Function IsHidden() As Boolean
            Return False
        End Function

        Protected Overrides Function NeedsElevation() As Boolean
            Return False
        End Function

        Protected Overrides Function IsExperimental() As Boolean
            Return False
        End Function

        Public Overrides Function GetDecodedName() As String
            Return ("")
        End Function

        Public Overrides Function GetArguments() As String
            Return Nothing
        End Function
    End Class

#End Region

#Region "Nested type: ExtendedProfile"

    ''' <summary>
    ''' These flags are StandardProfile's plus IsExperimental. Reversible, advanced, hidden and
    ''' elevation stay False.
    ''' </summary>
    Private Class ExtendedProfile
        Inherits TweakSelection.OptionBase
        Protected Overrides Function GetBinaryData() As Byte()
            ' This payload differs from StandardProfile's only in the third byte, which is 3 here
            ' instead of 1.
            Return New Byte(7) {144, 18, 3, 128, 16, 0, 0, 0}
        End Function

        Protected Overrides Function IsDefault() As Boolean
            Return True
        End Function

        Protected Overrides Function IsSupported() As Boolean
            Return True
        End Function

        Protected Overrides Function RequiresRestart() As Boolean
            Return True
        End Function

        Protected Overrides Function IsReversible() As Boolean
            Return False
        End Function

        Protected Overrides Function IsAdvanced() As Boolean
            Return False
        End Function

        Protected Overrides Function IsHidden() As Boolean
            Return False
        End Function

        Protected Overrides Function NeedsElevation() As Boolean
            Return False
        End Function

        ''' <summary>
        ''' This is the only flag whose value separates ExtendedProfile from StandardProfile.
        ''' </summary>
        Protected Overrides Function IsExperimental() As Boolean
            Return True
        End Function

        Public Overrides Function GetDecodedName() As String
            Return ("")
        End Function

        Public Overrides Function GetArguments() As String
            Return Nothing
        End Function
    End Class

#End Region

#Region "Nested type: AdvancedProfile"

    ''' <summary>
    ''' These flags are ExtendedProfile's plus IsReversible and IsAdvanced, leaving IsHidden and
    ''' NeedsElevation as the only False answers.
    ''' </summary>
    Private Class AdvancedProfile
        Inherits TweakSelection.OptionBase
        Protected Overrides Function GetBinaryData() As Byte()
            ' Compared with ExtendedProfile, the second byte changes from 18 to 50 and the third
            ' from 3 to 7. The remaining six bytes match every other profile.
            Return New Byte(7) {144, 50, 7, 128, 16, 0, 0, 0}
        End Function

        Protected Overrides Function IsDefault() As Boolean
            Return True
        End Function

        Protected Overrides Function IsSupported() As Boolean
            Return True
        End Function

        Protected Overrides Function RequiresRestart() As Boolean
            Return True
        End Function

        Protected Overrides Function IsReversible() As Boolean
            Return True
        End Function

        Protected Overrides Function IsAdvanced() As Boolean
            Return True
        End Function

        Protected Overrides Function IsHidden() As Boolean
            Return False
        End Function

        Protected Overrides Function NeedsElevation() As Boolean
            Return False
        End Function

        Protected Overrides Function IsExperimental() As Boolean
            Return True
        End Function

        Public Overrides Function GetDecodedName() As String
            Return ("")
        End Function

        Public Overrides Function GetArguments() As String
            Return Nothing
        End Function
    End Class

#End Region

#Region "Nested type: FullProfile"

    ''' <summary>
    ''' Every flag returns True, so this is the only profile whose IsHidden and NeedsElevation
    ''' answer True.
    ''' </summary>
    Private Class FullProfile
        Inherits TweakSelection.OptionBase
        Protected Overrides Function GetBinaryData() As Byte()
            ' This payload differs from AdvancedProfile's only in the second byte, which is 62
            ' instead of 50. The third byte stays 7.
            Return New Byte(7) {144, 62, 7, 128, 16, 0, 0, 0}
        End Function

        Protected Overrides Function IsDefault() As Boolean
            Return True
        End Function

        Protected Overrides Function IsSupported() As Boolean
            Return True
        End Function

        Protected Overrides Function RequiresRestart() As Boolean
            Return True
        End Function

        Protected Overrides Function IsReversible() As Boolean
            Return True
        End Function

        Protected Overrides Function IsAdvanced() As Boolean
            Return True
        End Function

        Protected Overrides Function IsHidden() As Boolean
            Return True
        End Function

        Protected Overrides Function NeedsElevation() As Boolean
            Return True
        End Function

        Protected Overrides Function IsExperimental() As Boolean
            Return True
        End Function

        Public Overrides Function GetDecodedName() As String
            Return ("")
        End Function

        Public Overrides Function GetArguments() As String
            ' Like every profile in this class, this one supplies no arguments and returns
            ' Nothing.
            Return Nothing
        End Function
    End Class

#End Region

End Class
