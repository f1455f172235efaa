Public Class LoginForm

    Private Sub LoginForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Data source, database and the login offered come from the program's config file.
        CFDataSource = System.Configuration.ConfigurationManager.AppSettings("DataSource")
        CFDatabase = System.Configuration.ConfigurationManager.AppSettings("Database")
        CFUser = System.Configuration.ConfigurationManager.AppSettings("User")
        CFPasswd = System.Configuration.ConfigurationManager.AppSettings("Password")
        Me.TbxUser.Text = CFUser
        Me.TbxPassword.Text = CFPasswd
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        LoginUser = Me.TbxUser.Text
        DBUser = Me.TbxUser.Text
        DBPasswd = Me.TbxPassword.Text
        Dim Builder As New System.Data.SqlClient.SqlConnectionStringBuilder
        Builder.DataSource = CFDataSource
        Builder.InitialCatalog = CFDatabase
        Builder.UserID = DBUser
        Builder.Password = DBPasswd
        ConnectionStr = Builder.ConnectionString

        ' One connection is opened to check the login. On failure the dialog stays for another try.
        Try
            Using conn As New System.Data.SqlClient.SqlConnection(ConnectionStr)
                conn.Open()
            End Using
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
