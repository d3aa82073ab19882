' Login dialog that builds an Oracle connection string from the server, user and password boxes,
' opens it on OK, and hands the connection to callers through Connection; Cancel clears it
' instead.
Imports System.Data.OracleClient

Public Class Login

#Region "変数"
	Private _cn As New OracleConnection

#End Region

#Region "プロパティ"
	''' <summary>
	''' 接続
	''' </summary>
	Friend ReadOnly Property Connection() As OracleConnection
		Get
			Return _cn
		End Get
	End Property
#End Region

#Region "イベント処理"
	Private Sub OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK.Click
		Try
			Me.Cursor = Cursors.WaitCursor
			Dim builder As New OracleConnectionStringBuilder
			builder.DataSource = Server_TextBox.Text.Trim
			builder.UserID = Username_TextBox.Text.Trim
			' The password is not trimmed, unlike the server and user, so its spaces are kept.
			builder.Password = Password_TextBox.Text
			_cn.ConnectionString = builder.ConnectionString

			_cn.Open()
			Me.Cursor = Cursors.Default
			Me.Close()

		Catch ex As Exception
			' On failure the form stays open for a retry, and the next OK overwrites the
			' connection string.
			MessageBox.Show("Login/OK_Click:" & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
			Me.Cursor = Cursors.Default
		End Try
	End Sub

	Private Sub Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel.Click
		' After Cancel, Connection returns Nothing.
		_cn = Nothing
		Me.Close()
	End Sub
#End Region


End Class
