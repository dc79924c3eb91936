''' <summary>
''' Defines five private nested variants of a select tweak that hold no state and differ only in the
''' constants they return: an eight-byte settings array, eight Boolean capability flags and a
''' display-name string. Read in declaration order, each variant keeps the flags of the one before
''' it set and turns more of them on. Disabled has none, Reduced adds selection, preview and
''' multiple, Standard adds default, Extended adds hidden and read-only, and Full adds select-all
''' and reset. Every variant returns Nothing as its description.
''' </summary>
Public Class SelectTweak
	Inherits TweakBase
	Implements EnhanceMyVista.Interfaces.ISelectTweaker

	''' <summary>
	''' Every capability flag is False here. That is the only thing that separates this variant from
	''' ReducedSelectTweak, which returns an identical byte array and display name.
	''' </summary>
	Private Class DisabledSelectTweak
		Inherits SelectTweak.SelectTweakBase
		''' <summary>
		''' A new array is built on each call, so a caller that changes the returned bytes does not
		''' affect later calls.
		''' </summary>
		Protected Overrides Function GetSettingsBytes() As Byte()
			Return New Byte() {&H90, &H12, &H1, &H80, &H10, &H0, &H0, &H0}
		End Function

		Protected Overrides Function SupportsSelection() As Boolean
			Return False
		End Function

		Protected Overrides Function ShowsPreview() As Boolean
			Return False
		End Function

		Protected Overrides Function AllowsMultiple() As Boolean
			Return False
		End Function

		Protected Overrides Function IsHidden() As Boolean
			Return False
		End Function

		Protected Overrides Function IsReadOnly() As Boolean
			Return False
		End Function

		Protected Overrides Function CanSelectAll() As Boolean
			Return False
		End Function

		Protected Overrides Function CanReset() As Boolean
			Return False
		End Function

		Protected Overrides Function IsDefault() As Boolean
			Return False
		End Function

		Public Overrides Function GetDisplayName() As String
			Return "TEMPORARY_INTERNET_FILES"
		End Function

		''' <summary>
		''' Every variant in this class returns Nothing here, so a caller must handle a missing
		''' description.
		''' </summary>
		Public Overrides Function GetDescription() As String
			Return Nothing
		End Function
	End Class

	''' <summary>
	''' Turns on selection, preview and multiple, while the remaining five flags, including
	''' IsDefault, stay False.
	''' </summary>
	Private Class ReducedSelectTweak
		Inherits SelectTweak.SelectTweakBase
		''' <summary>
		''' These bytes match DisabledSelectTweak byte for byte. Changing one array does not change
		''' the other, so any edit meant for both variants has to be made in both places.
		''' </summary>
		Protected Overrides Function GetSettingsBytes() As Byte()
			Return New Byte() {&H90, &H12, &H1, &H80, &H10, &H0, &H0, &H0}
		End Function

		Protected Overrides Function SupportsSelection() As Boolean
			Return True
		End Function

		Protected Overrides Function ShowsPreview() As Boolean
			Return True
		End Function

		Protected Overrides Function AllowsMultiple() As Boolean
			Return True
		End Function

		Protected Overrides Function IsHidden() As Boolean
			Return False
		End Function

		Protected Overrides Function IsReadOnly() As Boolean
			Return False
		End Function

		Protected Overrides Function CanSelectAll() As Boolean
			Return False
		End Function

		Protected Overrides Function CanReset() As Boolean
			Return False
		End Function

		Protected Overrides Function IsDefault() As Boolean
			Return False
		End Function

		Public Overrides Function GetDisplayName() As String
			Return "TEMPORARY_INTERNET_FILES"
		End Function

		Public Overrides Function GetDescription() As String
			Return Nothing
		End Function
	End Class


	''' <summary>
	''' Keeps Reduced's flags and adds IsDefault. It is the first variant in declaration order to
	''' report True there, and it has its own display name.
	''' </summary>
	Private Class StandardSelectTweak
		Inherits SelectTweak.SelectTweakBase
		''' <summary>
		''' This array differs from Reduced's only in its third byte, &amp;H3 instead of &amp;H1.
		''' </summary>
		Protected Overrides Function GetSettingsBytes() As Byte()
			Return New Byte() {&H90, &H12, &H3, &H80, &H10, &H0, &H0, &H0}
		End Function

		Protected Overrides Function SupportsSelection() As Boolean
			Return True
		End Function

		Protected Overrides Function ShowsPreview() As Boolean
			Return True
		End Function

		Protected Overrides Function AllowsMultiple() As Boolean
			Return True
		End Function

		Protected Overrides Function IsHidden() As Boolean
			Return False
		End Function

		Protected Overrides Function IsReadOnly() As Boolean
			Return False
		End Function

		Protected Overrides Function CanSelectAll() As Boolean
			Return False
		End Function

		Protected Overrides Function CanReset() As Boolean
			Return False
		End Function

		Protected Overrides Function IsDefault() As Boolean
			Return True
		End Function

		Public Overrides Function GetDisplayName() As String
			Return "RECYCLE_BIN"
		End Function

		Public Overrides Function GetDescription() As String
			Return Nothing
		End Function
	End Class


	''' <summary>
	''' Adds IsHidden and IsReadOnly to Standard's flags, but CanSelectAll and CanReset stay False.
	''' </summary>
	Private Class ExtendedSelectTweak
		Inherits SelectTweak.SelectTweakBase
		''' <summary>
		''' Both the second and third bytes differ from Standard's array, &amp;H32 and &amp;H7 in
		''' place of &amp;H12 and &amp;H3.
		''' </summary>
		Protected Overrides Function GetSettingsBytes() As Byte()
			Return New Byte() {&H90, &H32, &H7, &H80, &H10, &H0, &H0, &H0}
		End Function

		Protected Overrides Function SupportsSelection() As Boolean
			Return True
		End Function

		Protected Overrides Function ShowsPreview() As Boolean
			Return True
		End Function

		Protected Overrides Function AllowsMultiple() As Boolean
			Return True
		End Function

		Protected Overrides Function IsHidden() As Boolean
			Return True
		End Function

		Protected Overrides Function IsReadOnly() As Boolean
			Return True
		End Function

		Protected Overrides Function CanSelectAll() As Boolean
			Return False
		End Function

		Protected Overrides Function CanReset() As Boolean
			Return False
		End Function

		Protected Overrides Function IsDefault() As Boolean
			Return True
		End Function

		Public Overrides Function GetDisplayName() As String
			Return "TEMPORARY_FILES"
		End Function

		Public Overrides Function GetDescription() As String
			Return Nothing
		End Function
	End Class

	''' <summary>
	''' Every one of the eight flags is True in this variant.
	''' </summary>
	Private Class FullSelectTweak
		Inherits SelectTweak.SelectTweakBase
		''' <summary>
		''' The third byte equals Extended's &amp;H7, while the second byte is &amp;H3E instead of
		''' &amp;H32.
		''' </summary>
		Protected Overrides Function GetSettingsBytes() As Byte()
			Return New Byte() {&H90, &H3E, &H7, &H80, &H10, &H0, &H0, &H0}
		End Function

		Protected Overrides Function SupportsSelection() As Boolean
			Return True
		End Function

		Protected Overrides Function ShowsPreview() As Boolean
			Return True
		End Function

		Protected Overrides Function AllowsMultiple() As Boolean
			Return True
		End Function

		Protected Overrides Function IsHidden() As Boolean
			Return True
		End Function

		Protected Overrides Function IsReadOnly() As Boolean
			Return True
		End Function

		''' <summary>
		''' Among the five variants, only this one returns True from CanSelectAll and from CanReset.
		''' </summary>
		Protected Overrides Function CanSelectAll() As Boolean
			Return True
		End Function

		Protected Overrides Function CanReset() As Boolean
			Return True
		End Function

		Protected Overrides Function IsDefault() As Boolean
			Return True
		End Function

		Public Overrides Function GetDisplayName() As String
			Return ""
		End Function

		Public Overrides Function GetDescription() As String
			Return Nothing
		End Function
	End Class

End Class
