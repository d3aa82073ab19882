<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests run one at a time, as the attribute above sets, because RunningProgram finds forms in the
''' process-wide Application.OpenForms.
''' </summary>
Public Class StartTests
	<Fact>
	Public Sub StartOpensTheLoginDialogOverTheWindow()
		Using program As New RunningProgram
			Dim login As Form = program.WaitFor("Login")
			Assert.Equal("ReaderError Sample", program.Read(program.Window, Function() program.Window.Text))
			Assert.Equal("LoginForm", program.Read(login, Function() login.Text))
			Assert.Same(program.Window, program.Read(login, Function() login.Owner))
		End Using
	End Sub
End Class
