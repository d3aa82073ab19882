Imports System.Data
Imports System.Data.OracleClient

Public Class ReaderError
  ''' <summary>
  ''' Connection handed back by the Login dialog; it stays Nothing until a login has produced one.
  ''' </summary>
  Private cn As OracleConnection
  ''' <summary>
  ''' Reader shared by Search and Next: each search replaces it, and Next keeps advancing it.
  ''' </summary>
  Private dr As OracleDataReader

  Private Sub ReaderError_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Initial_Timer.Enabled = True
  End Sub

  Private Sub Initial_Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Initial_Timer.Tick
    ' Disabled first so the login dialog opens only once.
    Initial_Timer.Enabled = False
    Me.Cursor = Cursors.WaitCursor
    login()
    Me.Cursor = Cursors.Default
  End Sub

  Private Function login() As Boolean
    Dim ret As Boolean = False
    Try
      Using lnFrm As Login = New Login
        lnFrm.ShowDialog(Me)
        Me.cn = lnFrm.Connection
      End Using
      ret = True

    Catch ex As Exception
      MessageBox.Show("ReaderError/login:" + ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Try

    Return ret
  End Function

  Private Sub Search_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Search_Button.Click
    Me.Cursor = Cursors.WaitCursor

    ' With no connection, clicking does nothing; with a connection that is not open, it shows the
    ' login dialog again instead of searching.
    If Not Me.cn Is Nothing Then
      If Me.cn.State = Data.ConnectionState.Open Then
        If Me.searchData() Then
          Next_Button.Enabled = True
        End If
      Else
        login()
      End If
    End If
    Me.Cursor = Cursors.Default
  End Sub

  Private Function searchData() As Boolean
    Dim sql As String = ""
    Dim ret As Boolean = False
    Try
      ' Text from the box is appended verbatim, e.g. "WHERE DEPTNO = 10" gives "SELECT * FROM
      ' scott.EMP WHERE DEPTNO = 10".
      sql = "SELECT * FROM scott.EMP " + Sql_TextBox.Text.Trim()

      Using cmd As OracleCommand = New OracleCommand(sql, Me.cn)
        ' The old reader is closed only after the new one opens, so a failing query leaves dr
        ' unchanged.
        Dim previous As OracleDataReader = dr
        dr = cmd.ExecuteReader
        If Not previous Is Nothing Then previous.Close()
      End Using

      ret = getRecord(dr)

    Catch ex As Exception
      MessageBox.Show("ReaderError/searchData:" + ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Try

    Return ret
  End Function

  Private Function getRecord(ByRef dr As OracleDataReader) As Boolean
    Dim ret As Boolean = False
    Try
      ' The result of Read is not checked; past the last row the Item calls throw, the message is
      ' shown and False is returned.
      dr.Read()

      EMPNO_TextBox.Text = dr.Item("EMPNO").ToString
      ENAME_TextBox.Text = dr.Item("ENAME").ToString
      JOB_TextBox.Text = dr.Item("JOB").ToString
      MGR_TextBox.Text = dr.Item("MGR").ToString
      ' Boxes filled before a failing column keep their new values.
      HIREDATE_DateTimePicker.Value = dr.Item("HIREDATE")
      SAL_TextBox.Text = dr.Item("SAL").ToString
      COMM_TextBox.Text = dr.Item("COMM").ToString
      DEPTNO_TextBox.Text = dr.Item("DEPTNO").ToString

      ret = True
    Catch ex As Exception
      MessageBox.Show("ReaderError/getRecord:" + ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Try
    Return ret
  End Function

  Private Sub Next_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Next_Button.Click
    Me.Cursor = Cursors.WaitCursor
    ' Moves the shared reader one row further.
    Me.getRecord(dr)
    Me.Cursor = Cursors.Default
  End Sub
End Class
