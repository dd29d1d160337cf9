' Runs a parameterized non-query SQL command on the shared connection, and defines two
' DataGridView subclasses that turn Enter into focus movement. Cmd_ExecuteParameter opens the
' connection through ConOpen, binds the hashtable pairs, executes, and calls ConClosed in its
' error handler. ManualDGV jumps to the next control on the form, while MyDataGridView moves
' within the grid as Tab would.
Imports System.Security.Cryptography
Imports MySql.Data
Imports MySql.Data.MySqlClient
Partial Module General_Class
    Public Sub Cmd_ExecuteParameter(ByVal Qry As String, ByVal HT As Hashtable)
        Dim Key As String
        Try
            ConOpen()
            Cmd = New SqlClient.SqlCommand(Qry, Con)
            For Each Key In HT.Keys
                ' Each hashtable key becomes the parameter name, so keys must match the
                ' placeholders in Qry, for example "@Img".
                Cmd.Parameters.Add(New SqlClient.SqlParameter(Key, HT(Key)))
            Next
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            ConClosed()
            MsgBox("Image Only Error")
        End Try
    End Sub

End Module
Public Class ManualDGV
    Inherits DataGridView

    Const WM_KEYDOWN As Integer = &H100

    Public Overrides Function PreProcessMessage(ByRef msg As System.Windows.Forms.Message) As Boolean
        ' Masking with Keys.KeyCode strips modifier bits, so Shift+Enter also counts as Enter.
        Dim keyCode As Keys = msg.WParam.ToInt32() And Keys.KeyCode
        If msg.Msg = WM_KEYDOWN AndAlso keyCode = Keys.Enter Then
            Dim form As Form = Me.FindForm()
            ' Moves forward among tab-stop controls, entering nested containers and wrapping after
            ' the last one.
            form.SelectNextControl(Me, True, True, False, True)
            Return True
        Else
            Return MyBase.PreProcessMessage(msg)
        End If
    End Function
End Class
Public Class MyDataGridView
    Inherits DataGridView

    Protected Overrides Function ProcessDataGridViewKey(ByVal e As System.Windows.Forms.KeyEventArgs) As Boolean
        If e.KeyCode = Keys.Return Then

            ' Return is handled here and in ProcessDialogKey, covering grid focus and cell editing
            ' alike.
            ProcessTabKey(e.KeyData)
            Return True
        Else
            Try
                Return MyBase.ProcessDataGridViewKey(e)
            Catch ex As Exception
                Return False
            End Try
        End If
    End Function
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If keyData = Keys.Return Then
            ProcessTabKey(keyData)
            Return True
        Else
            Return MyBase.ProcessDialogKey(keyData)
        End If

    End Function

End Class
