' Defines five fixed selection options nested in SelectTweaker, each derived from SelectionBase.
' Every option overrides the same set of read-only members: a byte signature, nine Boolean
' capability and behaviour flags, a label taken from Common, and an icon path. The options hold no
' state and take no input, so each member returns the same value on every read. They differ only
' in the signature bytes, which flags are True and which Common label they return. Any use of
' these values happens in SelectionBase or SelectTweaker, not here.
Imports EnhanceMyVista.Registry
Imports EnhanceMyVista.General

Partial Public Class SelectTweaker
    Inherits TweakBase
    Implements EnhanceMyVista.Interfaces.ISelectTweaker

#Region "Options"

    ''' <summary>
    ''' Every Boolean flag in this option returns False, and it is the only option where preview,
    ''' apply and revert are all disabled. Its signature is byte-for-byte equal to
    ''' AlternateSelection's, so the two options differ only in their flags and label.
    ''' </summary>
    Private Class PlainSelection
        Inherits SelectionBase

        Protected Overrides ReadOnly Property GetSignature() As Byte()
            Get
                ' Each read builds a new array, so a caller that changes the returned bytes cannot
                ' alter what later reads return.
                Return New Byte() {&H90, 18, 1, &H80, &H10, 0, 0, 0}
            End Get
        End Property
        Protected Overrides ReadOnly Property CanPreview() As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides ReadOnly Property CanApply() As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides ReadOnly Property CanRevert() As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides ReadOnly Property RequiresRestart() As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides ReadOnly Property IsExperimental() As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides ReadOnly Property IsHidden() As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides ReadOnly Property IsSystemWide() As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides ReadOnly Property CanReset() As Boolean
            Get
                Return False
            End Get
        End Property
        ''' <summary>
        ''' The label comes from the shared Common members rather than a literal, so text changes
        ''' belong there and not in this class.
        ''' </summary>
        Public Overrides ReadOnly Property GetLabel() As String
            Get
                Return Common.Description_Enable
            End Get
        End Property
        Public Overrides ReadOnly Property GetIconPath() As String
            Get
                ' All five options return the same NoSpaceName member, so the icon path never
                ' distinguishes one option from another.
                Return NoSpaceName
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Shares PlainSelection's exact signature but allows preview, apply and revert, and needs no
    ''' restart. CanReset stays False here, unlike the three options that follow.
    ''' </summary>
    Private Class AlternateSelection
        Inherits SelectionBase

        Protected Overrides ReadOnly Property GetSignature() As Byte()
            Get
                ' Keep these bytes in step with PlainSelection if the two options must keep
                ' matching signatures, because nothing else ties them together.
                Return New Byte() {&H90, 18, 1, &H80, &H10, 0, 0, 0}
            End Get
        End Property
        Protected Overrides ReadOnly Property CanPreview() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property CanApply() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property CanRevert() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property RequiresRestart() As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides ReadOnly Property IsExperimental() As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides ReadOnly Property IsHidden() As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides ReadOnly Property IsSystemWide() As Boolean
            Get
                Return False
            End Get
        End Property
        ''' <summary>
        ''' Of the four options that allow preview, apply and revert, this is the only one that does
        ''' not also allow reset.
        ''' </summary>
        Protected Overrides ReadOnly Property CanReset() As Boolean
            Get
                Return False
            End Get
        End Property
        Public Overrides ReadOnly Property GetLabel() As String
            Get
                Return Common.Description_Default
            End Get
        End Property
        Public Overrides ReadOnly Property GetIconPath() As String
            Get
                Return NoSpaceName
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Has the same flags as AlternateSelection except that CanReset is True. Its signature differs
    ''' from AlternateSelection's only in the third byte.
    ''' </summary>
    Private Class SecondarySelection
        Inherits SelectionBase

        Protected Overrides ReadOnly Property GetSignature() As Byte()
            Get
                ' The third byte is 3 here and 1 in the two options above. Every other byte
                ' matches them.
                Return New Byte() {&H90, 18, 3, &H80, &H10, 0, 0, 0}
            End Get
        End Property
        Protected Overrides ReadOnly Property CanPreview() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property CanApply() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property CanRevert() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property RequiresRestart() As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides ReadOnly Property IsExperimental() As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides ReadOnly Property IsHidden() As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides ReadOnly Property IsSystemWide() As Boolean
            Get
                Return False
            End Get
        End Property
        ''' <summary>
        ''' Secondary, Extended and Full all return True here.
        ''' </summary>
        Protected Overrides ReadOnly Property CanReset() As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overrides ReadOnly Property GetLabel() As String
            Get
                Return Common.Description_All
            End Get
        End Property

        Public Overrides ReadOnly Property GetIconPath() As String
            Get
                Return NoSpaceName
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This is the first option that returns True for RequiresRestart and IsExperimental. It stays
    ''' visible and is not system-wide, which is what separates it from FullSelection.
    ''' </summary>
    Private Class ExtendedSelection
        Inherits SelectionBase

        Protected Overrides ReadOnly Property GetSignature() As Byte()
            Get
                ' Decimal and hex literals are mixed across these signatures. The 50 here equals
                ' &H32, and the 18 used above equals &H12. Compare the byte values, not how they
                ' are written. The third byte, 7, is the same as FullSelection's.
                Return New Byte() {&H90, 50, 7, &H80, &H10, 0, 0, 0}
            End Get
        End Property
        Protected Overrides ReadOnly Property CanPreview() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property CanApply() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property CanRevert() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property RequiresRestart() As Boolean
            Get
                ' Restart is required only by this option and FullSelection.
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property IsExperimental() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property IsHidden() As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides ReadOnly Property IsSystemWide() As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides ReadOnly Property CanReset() As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overrides ReadOnly Property GetLabel() As String
            Get
                Return Common.Description_Disable
            End Get
        End Property

        Public Overrides ReadOnly Property GetIconPath() As String
            Get
                Return NoSpaceName
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Every Boolean flag in this option returns True, making it the reverse of PlainSelection.
    ''' </summary>
    Private Class FullSelection
        Inherits SelectionBase

        Protected Overrides ReadOnly Property GetSignature() As Byte()
            Get
                ' &H3E equals 62 decimal. Apart from this second byte, the signature matches
                ' ExtendedSelection's.
                Return New Byte() {&H90, &H3E, 7, &H80, &H10, 0, 0, 0}
            End Get
        End Property
        Protected Overrides ReadOnly Property CanPreview() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property CanApply() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property CanRevert() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property RequiresRestart() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property IsExperimental() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property IsHidden() As Boolean
            Get
                ' This is the only option that returns True for IsHidden.
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property IsSystemWide() As Boolean
            Get
                ' This is the only option that returns True for IsSystemWide. All four others
                ' return False.
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property CanReset() As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overrides ReadOnly Property GetLabel() As String
            Get
                ' Like the other options, this label comes from Common. The label is chosen per
                ' option and does not follow from the flag values above.
                Return Common.Description_Enhanced
            End Get
        End Property

        Public Overrides ReadOnly Property GetIconPath() As String
            Get
                Return NoSpaceName
            End Get
        End Property
    End Class

#End Region

End Class
