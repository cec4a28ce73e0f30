Public Class Form1

	Public Sub New()
		MyBase.New()

		InitializeComponent()

	End Sub

	<STAThread()> Public Shared Sub Main()
		System.Windows.Forms.Application.Run(New Form1)
	End Sub

	' float
	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		Dim a As Single
		Dim b As Single
		a = 28 'a = 28
		b = 8 'b = 8
		Debug.WriteLine("a=" & a & "b=" & b)
		' a = a + b
		a += b      'a = a + b
		Debug.WriteLine("a+=b=" & a)
		' a still holds 36 from +=, so it is reset before each operation.
		a = 28 'a = 28
		b = 8 'b = 8
		' a = a - b
		a -= b      'a = a - b
		Debug.WriteLine("a-=b=" & a)

		' a = a * b
		a = 28 'a = 28
		b = 8 'b = 8
		a *= b      'a = a * b
		Debug.WriteLine("a*=b=" & a)

		' a = a / b
		a = 28 'a = 28
		b = 8 'b = 8
		a /= b      'a = a / b
		Debug.WriteLine("a/=b=" & a)

		' a = a \ b
		a = 28 'a = 28
		b = 8 'b = 8
		' \ turns both Singles into Long and drops the fraction, so 28 \ 8 gives 3 where / gives
		' 3.5.
		a \= b      'a = a \ b
		Debug.WriteLine("a\=b" & a)

	End Sub

End Class
