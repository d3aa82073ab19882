Imports System.Reflection

' The program started by its own Main on a UI thread, its forms found by name and used
' as a user would; what a step opens is closed again on Dispose, so no test hangs on a dialog.
Public Class RunningProgram
	Implements IDisposable

	Private ReadOnly _ui As New Thread(Sub() GetType(ReaderError).Assembly.EntryPoint.Invoke(Nothing, {New String() {}}))
	Private _click As IAsyncResult

	Public ReadOnly Window As Form

	Public Sub New()
		_ui.SetApartmentState(ApartmentState.STA)
		_ui.Start()
		Window = WaitFor("ReaderError")
	End Sub

	Private Shared Sub Wait(ByVal done As Func(Of Boolean), ByVal what As String)
		Dim until As Date = Date.Now.AddSeconds(20)
		While Not done()
			Assert.True(Date.Now < until, what)
			Thread.Sleep(50)
		End While
	End Sub

	Public Function Find(ByVal name As String) As Form
		Try
			Return Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Name = name OrElse f.GetType().Name = name)
		Catch ex As InvalidOperationException ' the UI thread changed the list meanwhile
			Return Find(name)
		End Try
	End Function

	Public Function WaitFor(ByVal name As String) As Form
		Dim form As Form = Nothing
		Wait(Function()
				 form = Find(name)
				 Return form IsNot Nothing AndAlso form.IsHandleCreated AndAlso Read(form, Function() form.Visible)
			 End Function, name & " did not open")
		Return form
	End Function

	' The Login dialog is disposed once ReaderError has taken its connection.
	Public Sub WaitUntilDisposed(ByVal form As Form)
		Wait(Function() form.IsDisposed, form.Name & " was not closed")
	End Sub

	Public Function Read(Of T)(ByVal form As Form, ByVal value As Func(Of T)) As T
		Return CType(form.Invoke(value), T)
	End Function

	Public Function Text(ByVal form As Form, ByVal control As String) As String
		Return Read(form, Function() form.Controls(control).Text)
	End Function

	Public Sub Type(ByVal form As Form, ByVal control As String, ByVal value As String)
		form.Invoke(Sub() form.Controls(control).Text = value)
	End Sub

	' Returns when the click's handler has ended or has opened a dialog.
	Public Sub Click(ByVal form As Form, ByVal button As String)
		Dim open As Integer = Application.OpenForms.Count
		_click = form.BeginInvoke(Sub() CType(form.Controls(button), Button).PerformClick())
		Wait(Function() _click.IsCompleted OrElse Application.OpenForms.Count > open, button & " did not end")
	End Sub

	Public Function LogIn(ByVal password As String) As Form
		Dim dialog As Form = WaitFor("Login")
		Type(dialog, "Username_TextBox", "scott")
		Type(dialog, "Password_TextBox", password)
		Type(dialog, "Server_TextBox", "localhost/postgres")
		Click(dialog, "OK")
		Return dialog
	End Function

	' The connection that ReaderError holds after the Login dialog.
	Public Function Connection() As System.Data.OracleClient.OracleConnection
		Return Read(Window, Function() CType(GetType(ReaderError).GetField("cn", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Window), System.Data.OracleClient.OracleConnection))
	End Function

	' Closes the MessageBox that the last click opened, once its handler has ended; returns its text.
	Public Function Message() As String
		Dim box As Form = WaitFor("MessageBoxForm")
		Dim value As String = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
		box.BeginInvoke(Sub() box.Close())
		Wait(Function() _click.IsCompleted, "the click did not end")
		Return value
	End Function

	' Each dialog's own message loop ends before the form under it is closed.
	Public Sub Dispose() Implements IDisposable.Dispose
		For Each form As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList()
			If TypeOf form Is Login Then
				form.BeginInvoke(Sub() form.Close())
				WaitUntilDisposed(form)
			ElseIf form IsNot Window Then
				Message()
			End If
		Next
		Window.BeginInvoke(Sub() Window.Close())
		Assert.True(_ui.Join(20000), "the program did not end")
	End Sub
End Class
