' The jobs of shared/jobs.md through Form1 as the program starts it, against the stand-in SLX server
' that the README's test command starts (connector SLX, password masterkey).
Public Class Form1Tests
    ''' <summary>
    ''' Each test runs the main form through the application's own startup, types into its controls
    ''' by name, presses the insert button while a timer closes whatever message box appears, and
    ''' then reads the table back over a separate Npgsql connection to this database. Every test
    ''' that writes first creates its own table with a random name, so runs never share rows.
    ''' NewTable must come before Insert, and Run checks the rows only after the form is disposed.
    ''' </summary>
    Private Const Database As String = "Host=127.0.0.1;Database=SLX;Username=Admin;Password=masterkey"

    ' Form1 as My.MyApplication makes it the main form.
    Private Shared Function StartForm() As Form
        ' The True argument lets Activator use a non-public constructor; invoking OnCreateMainForm
        ' then fills MainForm exactly as startup would.
        Dim app As Object = Activator.CreateInstance(GetType(SLXKeyGenerator.Form1).Assembly.GetType("SLXKeyGenerator.My.MyApplication"), True)
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        Dim form As Form = app.GetType().GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app)
        form.Show()
        Return form
    End Function

    Private Shared Function Field(form As Form, name As String) As Control
        ' Searching all children finds controls inside containers; a missing name throws, because
        ' index 0 of an empty result does not exist.
        Return form.Controls.Find(name, True)(0)
    End Function

    ' Fills the fields, presses the button and answers the message box; gives the box's caption.
    Private Shared Function Insert(form As Form, table As String, quantity As String, Optional link As String = "linkfield") As String
        For Each pair In {({"SRV", "localhost"}), ({"CON", "SLX"}), ({"PAS", "masterkey"}), ({"TAB", table}), ({"CAM", link}), ({"CAN", quantity})}
            Field(form, pair(0)).Text = pair(1)
        Next
        Dim caption As String = Nothing
        ' PerformClick runs the click handler synchronously, so a modal message box would block
        ' the test; this timer ticks inside the box's message loop, records its caption and closes
        ' every form except the main one, keeping the last caption if several appear.
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot form).ToList()
                                            caption = box.Text
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            CType(Field(form, "Button1"), Button).PerformClick()
        End Using
        Return caption
    End Function

    Private Shared Function NewTable() As String
        ' This gives a name such as keys followed by 8 hex digits; the key column is char(12),
        ' which fits a four-letter site code plus eight digits.
        Dim table As String = "keys" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Run($"CREATE TABLE {table} ({table}id char(12) PRIMARY KEY, linkfield varchar(32), seccodeid char(12))")
        Return table
    End Function

    Private Shared Function Run(sql As String) As List(Of Object())
        Dim rows As New List(Of Object())
        Using conn As New NpgsqlConnection(Database)
            conn.Open()
            Using reader = New NpgsqlCommand(sql, conn).ExecuteReader()
                While reader.Read()
                    ' VB array bounds are upper indexes, so FieldCount - 1 gives exactly
                    ' FieldCount slots for GetValues.
                    Dim row(reader.FieldCount - 1) As Object
                    reader.GetValues(row)
                    rows.Add(row)
                End While
            End Using
        End Using
        Return rows
    End Function

    <Fact>
    Public Sub StartOpensMainWindowWithTitleAndIcon()
        Using form = StartForm()
            Assert.True(form.Visible)
            Assert.StartsWith("Generador de Claves de ", form.Text)
            Assert.Equal(16, form.Icon.Width)
            Assert.Equal("Realizar la Inserción", Field(form, "Button1").Text)
        End Using
    End Sub

    <Theory>
    <InlineData("3")>
    <InlineData("3.0")>
    Public Sub InsertsNewKeysWithLinkFields(quantity As String)
        Dim table = NewTable()
        Using form = StartForm()
            Assert.Equal("Finalizado", Insert(form, table, quantity))
            Assert.Equal(100, CType(Field(form, "ProgressBar1"), ProgressBar).Value)
        End Using
        Dim rows = Run($"SELECT {table}id, linkfield, seccodeid FROM {table} ORDER BY linkfield")
        Assert.Equal({"SLXKey1", "SLXKey2", "SLXKey3"}, rows.Select(Function(r) CStr(r(1))))
        Assert.All(rows, Sub(r) Assert.Equal(12, CStr(r(0)).Length))
        ' Distinct keys show that each row got its own reserved number from the counter.
        Assert.Equal(3, rows.Select(Function(r) r(0)).Distinct().Count())
        Assert.All(rows, Sub(r) Assert.Equal(DBNull.Value, r(2)))
    End Sub

    <Fact>
    Public Sub InsertsKeysWithSecCodeIdWhenTicked()
        Dim table = NewTable()
        Using form = StartForm()
            Dim box = Field(form, "SECCODEID"), tick = CType(Field(form, "CheckBox1"), CheckBox)
            tick.Checked = True
            Assert.True(box.Enabled)
            box.Text = ""
            ' Clearing the box is expected to bring back the default code before a custom one is
            ' typed.
            Assert.Equal("SYST00000001", box.Text)
            box.Text = "ABCD00000009"
            Assert.Equal("Finalizado", Insert(form, table, "2"))
            tick.Checked = False
            Assert.False(box.Enabled)
        End Using
        Dim rows = Run($"SELECT linkfield, seccodeid FROM {table} ORDER BY linkfield")
        Assert.Equal({"SLXKey1", "SLXKey2"}, rows.Select(Function(r) CStr(r(0))))
        Assert.All(rows, Sub(r) Assert.Equal("ABCD00000009", r(1)))
    End Sub

    <Theory>
    <InlineData("", "3")>
    <InlineData("linkfield", "0")>
    Public Sub MistakesInsertNothing(link As String, quantity As String)
        Dim table = NewTable()
        Using form = StartForm()
            Assert.Equal("Error!", Insert(form, table, quantity, link))
        End Using
        ' Both an empty link field and a zero quantity must fail before any row is written.
        Assert.Empty(Run($"SELECT * FROM {table}"))
    End Sub
End Class
