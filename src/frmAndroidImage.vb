Imports System
Imports Microsoft
Imports Microsoft.SqlServer
Imports Microsoft.SqlServer.Management
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports System.Data.SqlClient
Public Class frmAndroidImage
    ''' <summary>
    ''' The connection is shared by every query on this form; it stays Nothing until the first
    ''' Con_Open and is reused while it remains open.
    ''' </summary>
    Dim IP_Con As SqlConnection
    Dim IP_Cmd As SqlCommand
    Dim IP_Dr As SqlDataReader
    Dim IP_Da As SqlDataAdapter
    Dim Load_Dt As New DataTable
    Dim Account_Dt As New DataTable
    Dim OnlineCompanyID As Integer = 0
    Dim U_Entry As Decimal = 0D
    Dim L_Entry As Decimal = 0D
    Dim C_Row As Integer = 0
    Dim L_VNo As Integer = 0
    ''' <summary>
    ''' The server, user and password come from application settings, and the catalog name is fixed;
    ''' Con_Open joins all four into the connection string.
    ''' </summary>
    Dim Servername As String = My.Settings.StoreCatalogServer
    Dim Database As String = "StoreCatalog"
    Dim A_ID As String = My.Settings.StoreCatalogUserID
    Dim A_Password As String = My.Settings.StoreCatalogPassword
    Dim Dt As New DataTable
    Dim A_Dt As New DataTable
    ''' <summary>
    ''' These hold the pending job: U_ID is the product or group to list, I_ID is the chosen image,
    ''' P_ID is the product to receive it, and R_ID is its grid row. Zero in U_ID or I_ID makes
    ''' BW1_DoWork skip that job.
    ''' </summary>
    Dim U_ID As Integer = 0
    Dim I_ID As Integer = 0
    Dim P_ID As Integer = 0
    Dim R_ID As Integer = 0
    Dim Img_Text As String = ""
    ''' <summary>
    ''' This counts timer ticks so the status label shows that work is still running; starting a job
    ''' sets it to 1 and completion sets it back to 0.
    ''' </summary>
    Dim I As Integer = 0

    Sub Con_Open()
        Try
            ' On the first call IP_Con is Nothing, so reading State throws, and the Catch branch
            ' builds and opens the connection. An already open connection is kept as it is.
            If IP_Con.State = ConnectionState.Closed Then
                IP_Con = New SqlConnection
                IP_Con.ConnectionString = "Data Source=" & Servername & ";Initial Catalog=" & Database & ";User ID=" & A_ID & ";Password=" & A_Password & ""
                IP_Con.Open()
            End If
        Catch ex As Exception
            IP_Con = New SqlConnection
            IP_Con.ConnectionString = "Data Source=" & Servername & ";Initial Catalog=" & Database & ";User ID=" & A_ID & ";Password=" & A_Password & ""
            IP_Con.Open()
        End Try
    End Sub

    Private Sub frmAndroidImage_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' A failure here is ignored, which also covers the case where the form closes before
            ' any connection was made.
            If IP_Con.State = ConnectionState.Open Then IP_Con.Close()
        Catch ex As Exception

        End Try
    End Sub

    Sub SQL_LoadData()
        Try
            Call Con_Open()
            Load_Dt = Nothing
            Account_Dt = Nothing
            ' This lists only non-group products whose Status is 0 or NULL, with the linked image
            ' name or 'No Image'. LoadData reads the columns by position, so their order must stay
            ' Category, Productname, Images, Status, ID.
            Using IP_Da = New SqlDataAdapter("Select Parent as Category,Name as Productname,IsNull((Select Name from ImageTable Where ID=ImageID),'No Image') as Images,Status,ID from Master_Product Where Isgroup=0 And IsNull(Status,0)=0 ", IP_Con)
                Dt = New DataTable
                IP_Da.Fill(Dt)
            End Using
            ' The table is only stored here because this runs on the worker thread; LoadData
            ' copies it into the grid later from RunWorkerCompleted.
            Load_Dt = Dt
        Catch ex As Exception
            IP_Con.Close()
            Throw
        End Try
    End Sub

    Sub SQL_Update(ID As Integer)
        Try
            Call Con_Open()
            Dim Str As String
            ' This clears Status on the given row and on every product whose Parent equals the
            ' name of a group row with that ID. For example, if ID 5 is the group "Drinks", row 5
            ' and all rows with Parent 'Drinks' get Status 0, so the next load lists them.
            Str = "Update Master_Product Set Status=0 Where Parent=(Select Name from Master_Product Where  ID='" & ID & "' And Isgroup=1) Or ID='" & ID & "'"
            Using IP_Cmd = New SqlCommand(Str, IP_Con)
                IP_Cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            IP_Con.Close()
            Throw
        End Try
    End Sub

    Sub SQL_IMG_Update(I_ID As Integer, P_ID As Integer)
        Try
            Img_Text = ""
            Call Con_Open()
            Dim Str As String
            Str = "Update Master_Product Set ImageID='" & I_ID & "' Where  ID='" & P_ID & "'"
            Using IP_Cmd = New SqlCommand(Str, IP_Con)
                IP_Cmd.ExecuteNonQuery()
                ' The image name chosen in dgv_CellClick arrives through LStatus.AccessibleName.
                ' Img_Text is set only after the update succeeds, and RunWorkerCompleted writes it
                ' into grid row R_ID.
                Img_Text = LStatus.AccessibleName
            End Using
        Catch ex As Exception
            IP_Con.Close()
            Throw
        End Try
    End Sub


    Sub LoadData()
        Try
            ' The grid is emptied first, so the row index from Add matches the table index.
            DGV.Rows.Clear()
            For Row As Integer = 0 To Load_Dt.Rows.Count - 1 Step 1
                DGV.Rows.Add()
                DGV.Rows(Row).Cells(Category.Name).Value = Load_Dt.Rows(Row).Item(0)
                DGV.Rows(Row).Cells(ProductName.Name).Value = Load_Dt.Rows(Row).Item(1)
                DGV.Rows(Row).Cells(Images.Name).Value = Load_Dt.Rows(Row).Item(2)
                DGV.Rows(Row).Cells(AddImage.Name).Value = "Add Image"
                DGV.Rows(Row).Cells(Status.Name).Value = Load_Dt.Rows(Row).Item(3)
                ' The product ID is kept in the row Tag; dgv_CellClick reads it back as P_ID.
                DGV.Rows(Row).Tag = Load_Dt.Rows(Row).Item(4)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        I = I + 1
        LStatus.Text = I & " Please Wait, Data In Processing.."
    End Sub

    Private Sub BW1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BW1.DoWork
        ' LStatus.Tag selects the job. The caller sets it before RunWorkerAsync, and its value
        ' stays unchanged until the next start.
        If LStatus.Tag = "Load" Then SQL_LoadData()
        If LStatus.Tag = "Image" And I_ID <> 0 Then SQL_IMG_Update(I_ID, P_ID)
        If LStatus.Tag = "Product" And U_ID <> 0 Then SQL_Update(U_ID)
    End Sub


    ' A job still running keeps its IDs and status tag, so a new one waits for it.
    Private Function Busy() As Boolean
        If Not BW1.IsBusy Then Return False
        MessageBox.Show("Please Wait, Data In Processing..")
        Return True
    End Function

    Private Sub BW1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BW1.RunWorkerCompleted
        If e.Error Is Nothing Then
            If LStatus.Tag = "Load" Then Call LoadData()
            ' R_ID was captured when the image was chosen. A reload in the meantime is impossible
            ' because Busy blocks new jobs while the worker runs.
            If LStatus.Tag = "Image" Then DGV.Rows(R_ID).Cells(Images.Name).Value = Img_Text
        End If
        Timer1.Enabled = False
        I = 0
        LStatus.Text = If(e.Error Is Nothing, "Done", e.Error.Message)
        ' Only U_ID and I_ID are cleared here; P_ID and R_ID are reset at the start of the next
        ' cell click.
        I_ID = 0
        U_ID = 0
    End Sub

    Private Sub dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        Try
            If Busy() Then Exit Sub
            U_ID = 0
            I_ID = 0
            P_ID = 0
            R_ID = 0
            ' Clicks on the header row (index -1) or on any other column do nothing.
            If e.RowIndex >= 0 AndAlso Me.DGV.Columns(e.ColumnIndex).Name = AddImage.Name Then
                Dim SQ As New frmSEARCH_ONLINE
                ' The search form receives a LIKE query with a #values# placeholder; QuotaID
                ' returns the chosen image ID and Quota its name.
                SQ.Query = "Select Top(20) ID,Name,Category,RegularName from ImageTable Where Name Like '%#values#%' "
                If SQ.ShowDialog = Windows.Forms.DialogResult.OK Then
                    I_ID = SQ.QuotaID
                    P_ID = CInt(Val(DGV.Rows(e.RowIndex).Tag))
                    R_ID = e.RowIndex
                    LStatus.AccessibleName = SQ.Quota
                    I = 1
                    LStatus.Tag = "Image"
                    Timer1.Enabled = True
                    ' CancelAsync throws unless WorkerSupportsCancellation is true, so that flag
                    ' must be set first. The form's Text is passed as the argument, but DoWork
                    ' does not read it.
                    BW1.WorkerSupportsCancellation = True
                    BW1.WorkerReportsProgress = True
                    BW1.CancelAsync()
                    BW1.RunWorkerAsync(Text)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BTN_AddITEMS_Click(sender As Object, e As EventArgs) Handles BTN_AddITEMS.Click
        Try
            If Busy() Then Exit Sub
            U_ID = 0
            I_ID = 0
            Dim SQ As New frmSEARCH_ONLINE
            ' Only products with Status 1 are offered, which are the ones SQL_LoadData leaves out;
            ' choosing one starts SQL_Update to clear its Status.
            SQ.Query = "Select top(20) ID,Name,Parent as Category from Master_Product Where Name Like '%#values#%' And IsNull(Status,0)=1"
            If SQ.ShowDialog = Windows.Forms.DialogResult.OK Then
                U_ID = SQ.QuotaID
                I = 1
                LStatus.Tag = "Product"
                Timer1.Enabled = True
                BW1.WorkerSupportsCancellation = True
                BW1.WorkerReportsProgress = True
                BW1.CancelAsync()
                BW1.RunWorkerAsync(Text)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BTN_LoadItems_Click(sender As Object, e As EventArgs) Handles BTN_LoadItems.Click
        Try
            If Busy() Then Exit Sub
            I = 1
            ' A load replaces the whole grid once RunWorkerCompleted calls LoadData.
            LStatus.Tag = "Load"
            Timer1.Enabled = True
            BW1.WorkerSupportsCancellation = True
            BW1.WorkerReportsProgress = True
            BW1.CancelAsync()
            BW1.RunWorkerAsync(Text)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub frmAndroidImage_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
