''' <summary>
''' Checks searching in the main window after logging in with the right password, each test on a
''' freshly started program. Row joins the shown fields with "|" in a fixed order, with the hire
''' date as yyyy-MM-dd, so an empty commission gives "2450||10". With WHERE DEPTNO=10 ORDER BY EMPNO
''' typed, Search shows CLARK, and Next steps to KING and MILLER until a third press yields a
''' getRecord message. An empty search text yields that message at once with Next disabled, and a
''' later search still fills the fields. Searching after Login was closed unconnected must bring
''' Login back.
''' </summary>
Public Class SearchTests
	Private Shared Function LoggedIn() As RunningProgram
		Dim program As New RunningProgram
		program.WaitUntilDisposed(program.LogIn("tiger"))
		Return program
	End Function

	Private Shared Function Row(ByVal program As RunningProgram) As String
		Dim window As Form = program.Window
		Return String.Join("|", {"EMPNO_TextBox", "ENAME_TextBox", "JOB_TextBox", "MGR_TextBox"}.Select(Function(c) program.Text(window, c))) &
			"|" & program.Read(window, Function() CType(window.Controls("HIREDATE_DateTimePicker"), DateTimePicker).Value.ToString("yyyy-MM-dd")) &
			"|" & String.Join("|", {"SAL_TextBox", "COMM_TextBox", "DEPTNO_TextBox"}.Select(Function(c) program.Text(window, c)))
	End Function

	Private Shared Function NextEnabled(ByVal program As RunningProgram) As Boolean
		Return program.Read(program.Window, Function() program.Window.Controls("Next_Button").Enabled)
	End Function

	<Fact>
	Public Sub SearchShowsTheFirstRowAndNextPagesToTheReadersError()
		Using program As RunningProgram = LoggedIn()
			program.Type(program.Window, "Sql_TextBox", "WHERE DEPTNO=10 ORDER BY EMPNO")
			program.Click(program.Window, "Search_Button")
			Assert.Equal("7782|CLARK|MANAGER|7839|1981-06-09|2450||10", Row(program))
			Assert.True(NextEnabled(program))

			program.Click(program.Window, "Next_Button")
			Assert.Equal("KING", program.Text(program.Window, "ENAME_TextBox"))
			program.Click(program.Window, "Next_Button")
			Assert.Equal("MILLER", program.Text(program.Window, "ENAME_TextBox"))
			program.Click(program.Window, "Next_Button")
			Assert.StartsWith("ReaderError/getRecord:", program.Message())
		End Using
	End Sub

	<Fact>
	Public Sub NoSuchRowShowsTheReadersErrorThenTheNextSearchWorks()
		Using program As RunningProgram = LoggedIn()
			program.Click(program.Window, "Search_Button")
			Assert.StartsWith("ReaderError/getRecord:", program.Message())
			Assert.False(NextEnabled(program))

			program.Type(program.Window, "Sql_TextBox", "WHERE EMPNO=7934")
			program.Click(program.Window, "Search_Button")
			Assert.Equal("MILLER", program.Text(program.Window, "ENAME_TextBox"))
			Assert.True(NextEnabled(program))
		End Using
	End Sub

	<Fact>
	Public Sub SearchOnAConnectionNotOpenOpensTheLoginDialogAgain()
		Using program As New RunningProgram
			Dim login As Form = program.WaitFor("Login")
			login.Invoke(Sub() login.Close())
			program.WaitUntilDisposed(login)
			program.Click(program.Window, "Search_Button")
			program.WaitFor("Login")
		End Using
	End Sub
End Class
