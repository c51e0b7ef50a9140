Imports System.Data.OleDb
Imports System.Text

Public Class Form1

    ''' <summary>
    ''' Returns a new key for the given table by running the slx_dbids statement on the caller's
    ''' already open connection; the caller must open the connection first.
    ''' </summary>
    Function GetId(ByVal table As String, ByVal conn As OleDbConnection) As String
        'Function para recuperar ID de tabla
        Dim sql As New StringBuilder
        ' Single quotes in the table name are doubled so that the name stays one string literal
        ' inside the statement.
        sql.Append("slx_dbids('").Append(table.Replace("'", "''")).Append("', 1)")
        Dim cmd As New System.Data.OleDb.OleDbCommand(sql.ToString, conn)
        Dim dato As String = cmd.ExecuteScalar.ToString
        ' A result of "-1" makes the function call itself again, so it keeps asking until some
        ' other value comes back.
        If dato = "-1" Then
            dato = GetId(table, conn)
        End If
        Return dato
        MsgBox("FFFF")
        dato = "-1"
        Resume Next
    End Function

    ''' <summary>
    ''' Checks the inputs, opens a connection from the form's fields, then inserts the requested
    ''' number of rows, fetching a fresh key for each row.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Mto para realizar la inserción.
        'Validación 1
        If (String.IsNullOrEmpty(SRV.Text) Or String.IsNullOrEmpty(CON.Text) Or String.IsNullOrEmpty(PAS.Text)) Or (String.IsNullOrEmpty(TAB.Text) Or String.IsNullOrEmpty(CAM.Text)) Then
            MsgBox("Datos incompletos!", vbCritical, "Error!")
            Exit Sub
        End If
        'Validación 2
        If Convert.ToInt32(Val(CAN.Text)) <= 0 Then
            MsgBox("No ha introducido la cantidad!", vbExclamation, "Error!")
            Exit Sub
        End If

        'Se convierten a variables las cantidades introducidas en la ventana
        Dim cantidad As Integer = Convert.ToInt32(Val(CAN.Text))

        'Se inicializa el ProgressBar
        ProgressBar1.Value = 0
        'Se crea el String de conexión
        Dim strconexion As String = "Provider=SLXOLEDB.1;Persist Security Info=True;Initial Catalog=" & CON.Text & ";Data Source=" & SRV.Text & ";User ID=Admin;Password=" & PAS.Text & ";"
        'Se establece la conexión
        Using conexion As New OleDbConnection(strconexion)
            conexion.Open()

            Using strCmd As New System.Data.OleDb.OleDbCommand("Cmd', 1)", conexion)

                'Se crean las variables necesarias
                Dim strSQL As New System.Text.StringBuilder
                Dim i As Integer = 1

                'Realizamos el Insert!
                Do While i <= cantidad
                    ' Length is cleared before Capacity because a StringBuilder's capacity cannot
                    ' be set below its current length.
                    strSQL.Length = 0
                    strSQL.Capacity = 0

                    ' The key column is the table name plus "ID"; for table ACCOUNT and field NAME
                    ' this gives "INSERT INTO ACCOUNT(ACCOUNTID,NAME".
                    strSQL.Append("INSERT INTO ").Append(TAB.Text).Append("(").Append(TAB.Text).Append("ID,").Append(CAM.Text)

                    If CheckBox1.Checked Then
                        strSQL.Append(",SECCODEID")
                    End If

                    ' The field value is "SLXKey" plus the loop counter, so row 3 gets 'SLXKey3'.
                    strSQL.Append(") VALUES ('").Append(GetId(TAB.Text, conexion)).Append("','SLXKey").Append(i.ToString).Append("'")

                    If CheckBox1.Checked Then
                        strSQL.Append(",'").Append(Me.SECCODEID.Text.Replace("'", "''")).Append("'")
                    End If

                    strSQL.Append(")")

                    strCmd.CommandText = strSQL.ToString
                    strCmd.ExecuteNonQuery()
                    ' With cantidad 3, row 1 sets 33 (from 33.3) and row 3 sets 100.
                    ProgressBar1.Value = CInt(i * 100 / cantidad)
                    i = i + 1
                Loop
                'Se realiza la notificación de que se ha terminado
                ProgressBar1.Value = 100
                MsgBox("Proceso Finalizado", MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.YesNo, "Finalizado")
                'Se cierra la conexión y se liberan los recurso utilizados
            End Using
        End Using
        Exit Sub
        MsgBox("FFFF")
        Resume Next


    End Sub

    ''' <summary>
    ''' The SECCODEID box can be edited only while the checkbox adds that column to the insert.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            SECCODEID.Enabled = True
        Else
            SECCODEID.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' If the box is cleared, the default code is put back right away.
    ''' </summary>
    Private Sub SECCODEID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SECCODEID.TextChanged
        If String.IsNullOrEmpty(SECCODEID.Text) Then
            SECCODEID.Text = "SYST00000001"
        End If
    End Sub
End Class
