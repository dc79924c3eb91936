' Holds a serializable record pairing an array of name parts with an array of NamedValue entries
' that can be looked up by field.
Namespace TimeBomb

	<Serializable()> _
	Public Class TreeNode
		Public Sub New()
		End Sub
		Public Sub New(ByVal pName As String(), ByVal pValues As NamedValue())
			_FullName = pName
			_values = pValues
		End Sub

		Private _FullName() As String
		Public Property FullName() As String()
			Get
				Return _FullName
			End Get
			Set(ByVal value As String())
				_FullName = value
			End Set
		End Property

		Private _values() As NamedValue
		Public Property Values() As NamedValue()
			Get
				Return _values
			End Get
			Set(ByVal value As NamedValue())
				_values = value
			End Set
		End Property

		''' <summary>
		''' Scans Values in order and returns b() of the first entry whose a() equals fieldName
		''' under case-sensitive ordinal comparison, so later duplicates are ignored; Nothing means
		''' no entry matched.
		''' </summary>
		Public Function GetValueByName(ByVal fieldName As String) As String
			For Each v As NamedValue In _values
				If String.Equals(v.a(), fieldName) Then
					Return v.b()
				End If
			Next
			Return Nothing
		End Function
	End Class

End Namespace
