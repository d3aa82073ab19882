''' <summary>
''' Drives the Login dialog through RunningProgram. A wrong password must show a message that names
''' the OK handler and PostgreSQL's failure and must keep Login open; a retry with the right one
''' then closes it with an open connection. Cancel leaves none.
''' </summary>
Public Class LoginTests
	<Fact>
	Public Sub WrongPasswordWarnsAndKeepsTheDialogThenTheRightOneConnects()
		Using program As New RunningProgram
			program.LogIn("wrong")
			Dim warning As String = program.Message()
			Assert.StartsWith("Login/OK_Click:", warning)
			Assert.Contains("password authentication failed", warning)
			Dim login As Form = program.WaitFor("Login")

			program.Type(login, "Password_TextBox", "tiger")
			program.Click(login, "OK")
			program.WaitUntilDisposed(login)
			Assert.Equal(ConnectionState.Open, program.Connection().State)
		End Using
	End Sub

	<Fact>
	Public Sub CancelLeavesNoConnection()
		Using program As New RunningProgram
			Dim login As Form = program.WaitFor("Login")
			program.Click(login, "Cancel")
			program.WaitUntilDisposed(login)
			Assert.Null(program.Connection())
		End Using
	End Sub
End Class
