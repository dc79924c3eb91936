''' <summary>
''' The select tweak: one of its options (SelectTweaker.Transparency.vb) is chosen, and the tweak holds it.
''' </summary>
Partial Public Class SelectTweaker
    Private ReadOnly _options As SelectionBase() = {New PlainSelection(), New AlternateSelection(), New SecondarySelection(), New ExtendedSelection(), New FullSelection()}

    Public ReadOnly Property Name As String Implements ISelectTweaker.Name
        Get
            Return Me.GetType().Name
        End Get
    End Property

    Public ReadOnly Property Description As String Implements ISelectTweaker.Description
        Get
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property Options As String() Implements ISelectTweaker.Options
        Get
            Return _options.Select(Function(o) o.GetLabel).ToArray()
        End Get
    End Property

    ''' <summary>The index of the option chosen; -1 for none.</summary>
    Public Property Value As Integer = -1 Implements ISelectTweaker.Value

    ''' <summary>One option: its 8-byte signature, its flags and its label.</summary>
    Private MustInherit Class SelectionBase
        Protected MustOverride ReadOnly Property GetSignature As Byte()
        Protected MustOverride ReadOnly Property CanPreview As Boolean
        Protected MustOverride ReadOnly Property CanApply As Boolean
        Protected MustOverride ReadOnly Property CanRevert As Boolean
        Protected MustOverride ReadOnly Property RequiresRestart As Boolean
        Protected MustOverride ReadOnly Property IsExperimental As Boolean
        Protected MustOverride ReadOnly Property IsHidden As Boolean
        Protected MustOverride ReadOnly Property IsSystemWide As Boolean
        Protected MustOverride ReadOnly Property CanReset As Boolean
        Public MustOverride ReadOnly Property GetLabel As String
        Public MustOverride ReadOnly Property GetIconPath As String

        ''' <summary>The label without its spaces.</summary>
        Protected ReadOnly Property NoSpaceName As String
            Get
                Return GetLabel.Replace(" ", "")
            End Get
        End Property
    End Class
End Class

''' <summary>Base of the select tweak.</summary>
Public MustInherit Class TweakBase
End Class

Namespace EnhanceMyVista.General
    ''' <summary>The select tweak's option labels: each is empty.</summary>
    Public Class Common
        Public Shared ReadOnly Property Description_All As String = ""
        Public Shared ReadOnly Property Description_Default As String = ""
        Public Shared ReadOnly Property Description_Disable As String = ""
        Public Shared ReadOnly Property Description_Enable As String = ""
        Public Shared ReadOnly Property Description_Enhanced As String = ""
    End Class
End Namespace

''' <summary>The System command's performance part: the select tweak.</summary>
Partial Public Class PerformanceOptionTweak
    Public Sub New()
        Controls.Add(New TweakCategory("", TweakControlFactory.CreateControl(New SelectTweaker())))
    End Sub
End Class
