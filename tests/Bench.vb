<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shows the program's form in an empty working folder of its own, where the form makes Item.mdb, and
''' answers each box the form opens as a user would: its caption and message go into Boxes, a file
''' dialog is given FileToOpen, and the box is accepted.
''' </summary>
Friend Class Bench
    Implements IDisposable

    Public ReadOnly Form As New ItmeEmpInfo()
    Public ReadOnly Boxes As New List(Of String)()
    Public FileToOpen As String
    Private WithEvents answerer As New Timer() With {.Interval = 20}

    Public Sub New()
        Environment.CurrentDirectory = IO.Directory.CreateDirectory( _
            IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        Form.Show()
        answerer.Start()
    End Sub

    Private Sub answerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles answerer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If box Is Form Then Continue For
            Dim message = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Boxes.Add(box.Text & ": " & If(message Is Nothing, "", message.GetValue(box)))
            For Each fileName As ComboBox In box.Controls.OfType(Of ComboBox)()
                If fileName.DropDownStyle = ComboBoxStyle.DropDown Then fileName.Text = FileToOpen
            Next
            box.BeginInvoke(New Action(AddressOf CType(box.AcceptButton, Button).PerformClick))
        Next
    End Sub

    ''' <summary>The rows that a query gives on the form's database, each as its column values.</summary>
    Public Function Query(ByVal sql As String) As List(Of Object())
        Dim rows As New List(Of Object())()
        Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=Item.mdb")
            connection.Open()
            Using reader = New Mono.Data.Sqlite.SqliteCommand(sql, connection).ExecuteReader()
                While reader.Read()
                    Dim values(reader.FieldCount - 1) As Object
                    reader.GetValues(values)
                    rows.Add(values)
                End While
            End Using
        End Using
        Return rows
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        answerer.Stop()
        Form.Close()
        Form.Dispose()
    End Sub
End Class
