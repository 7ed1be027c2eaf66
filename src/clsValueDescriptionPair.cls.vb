' Pairs an arbitrary value with a text description, both fixed by the constructor and read-only
' afterwards; ToString returns the description, so text display shows it instead of the value.
Option Explicit

Public Class ValueDescriptionPair
	Private m_Value As Object
	Private m_Description As String
	
	Public Sub New(ByVal NewValue As Object, ByVal NewDescription As String)
		m_Value = NewValue
		m_Description = NewDescription
	End Sub
	
	Public ReadOnly Property Value() As Object
		Get
			Value = m_Value
		End Get
	End Property
	
	Public ReadOnly Property Description() As String
		Get
			Description = m_Description
		End Get
	End Property
	
	Public Overrides Function ToString() As String
		ToString = Description
	End Function
End Class
