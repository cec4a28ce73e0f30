' Prompts for a length and width when the form loads and writes their product to debug output.
Option Strict On

Imports System
Imports System.ComponentModel
Imports System.Windows.Forms

Public Class Form1

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

	Shared Sub Main()
		Application.Run(New Form1)
	End Sub


	Sub Recarea(ByVal Rlen As Single, ByVal Rwid As Single)

		Dim temp As Single
		temp = Rlen * Rwid
		' Str adds a leading space before non-negative numbers, so 3 by 4 prints "Total Area is
		' 12".
		Debug.WriteLine("Total Area is" & Str(temp))
	End Sub

	Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		Dim len As Single
		' Val gives 0 for non-numeric or cancelled input, which makes the area 0.
		len = CSng(Val(InputBox("What is the length?")))

		Dim wid As Single
		wid = CSng(Val(InputBox("What is the width?")))
		Recarea(len, wid)
	End Sub 'Form1_Load
End Class
