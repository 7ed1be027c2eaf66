' Declares the designer half of a Windows Forms form: the constructor builds its controls, and
' Dispose frees the component container and then the base form.
Option Strict Off
Option Explicit On

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmOffice
	Inherits System.Windows.Forms.Form

	Private components As System.ComponentModel.IContainer

	Private callerVariable(3) As Short
	Private ringernew As Short
	Private ButtonHover As Boolean
	Private goodlist As Boolean
	Private dados As Short
	Private CurrentEmailKey As String
	Private Declare Function HideCaret Lib "user32" (ByVal hWnd As Integer) As Integer
	Private Declare Function ShowCaret Lib "user32" (ByVal hWnd As Integer) As Integer

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			' Owned components are freed only on explicit disposal, and only if a container
			' exists.
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			' Runs from Finally, so the base form is disposed even if freeing components throws.
			MyBase.Dispose(disposing)
		End Try
	End Sub
End Class
