' Runs one decision problem per form instance: row inc of payofftable supplies six coefficients,
' the pointer's position inside a red triangle picks units c1 and c2 out of an endowment of 100,
' and three possible payoffs are shown live. Load reads the table twice: from parameters.mdb as
' the master, and from a copy named by subname that receives the answers. A confirmed double click
' stores the choice in the copy's row, and the countdown in rt reaching zero stores a default
' there. The form then opens a new form for row inc + 1, or finishexp after the last row. Each new
' form reloads both databases itself.
Imports System.Data.OleDb
Imports System.IO
Public Class main
    '*************************Definizione Costanti*************************
    Private c1, c2, edw, inc As Integer
    '********************Database access*****************************
    Private ds As New DataSet
    Private dbProvider As String
    Private dbSource As String
    Private da As OleDbDataAdapter
    Private sql As String
    Private ds1 As New DataSet
    Private dbProvider1 As String
    Private dbSource1 As String
    Private da1 As OleDbDataAdapter
    Private sql1 As String
    Private con As New OleDbConnection
    Private con1 As New OleDbConnection
    Private MaxRows As Integer
    Private MaxRows1 As Integer
    Private appPath As String = Application.StartupPath
    Private finishexp As New datashow
    ''' <summary>
    ''' A right triangle with 700 px legs, which is 100 units at 7 px each, so its hypotenuse is the
    ''' line c1 + c2 = edw.
    ''' </summary>
    Private _Triangle As New System.Drawing.Drawing2D.GraphicsPath
    Private _Triangle2 As New System.Drawing.Drawing2D.GraphicsPath

    Private Sub main_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Using p As New Pen(Color.Red, 7.0F)
            e.Graphics.DrawPath(p, _Triangle)
        End Using
    End Sub
    ''' <summary>
    ''' Load reads inc, so r must be set here, before the form is shown.
    ''' </summary>
    Public Sub New(ByVal r As Integer)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent.
        inc = r

    End Sub

    Sub MyCostructor(ByVal inc As Integer)

    End Sub

    Private Sub main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '*****************Definizione Form******************************

        Cursor.Position = New Point(292, 705)
        Me.Height = My.Computer.Screen.WorkingArea.Height
        Me.Width = My.Computer.Screen.WorkingArea.Width
        Me.WindowState = FormWindowState.Maximized
        Me.FormBorderStyle = FormBorderStyle.None

        dbProvider = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
        dbSource = "Data Source=" & appPath & "\parameters.mdb"
        dbProvider1 = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
        ' The answer database is a per-subname copy of the master file, opened with the same
        ' provider.
        dbSource1 = "Data Source=" & appPath & "\" & subname & ".mdb"
        '******************Creating a copy of the database*****************
        Dim originFile As String = appPath & "\parameters.mdb"
        Dim duplicatedFile As String = appPath & "\" & subname & ".mdb"
        ' An existing copy is reused, so rows this subname has already answered keep their values.
        If Not File.Exists(duplicatedFile) Then
            System.IO.File.Copy(originFile, duplicatedFile)
        End If
        '*****************************************************************
        con.ConnectionString = dbProvider & dbSource
        con.Open()
        con1.ConnectionString = dbProvider1 & dbSource1
        con1.Open()
        sql = "Select * From payofftable"
        da = New OleDbDataAdapter(sql, con)
        ' The coefficients come from the master's table, and ds1 below holds the same query over
        ' the copy, which is the one written back.
        da.Fill(ds, "parameters")
        con.Close()
        ' MaxRows counts the master rows and decides when the sequence of problems ends.
        MaxRows = ds.Tables("parameters").Rows.Count
        sql1 = "Select * From payofftable"
        da1 = New OleDbDataAdapter(sql1, con1)
        da1.Fill(ds1, "parameters")
        con1.Close()
        MaxRows1 = ds1.Tables("parameters").Rows.Count
        Timer1.Start()

        '************definizione triangolo formato dalle linee guida***************
        _Triangle.AddLines(New Point() {New Point(292, 5), New Point(992, 705), New Point(292, 705)})
        _Triangle.CloseFigure()

        '***********************PROVA VISUALIZZAZIONE***********************************
        pr.Text = inc + 1

        ' edw stays 0 unless the row exists; past the last row the form closes and the final
        ' screen opens instead.
        If inc < MaxRows Then
            '*****************richiamo dei parametri******************************
            d11.Text = CStr(ds.Tables("parameters").Rows(inc).Item(1))
            d12.Text = CStr(ds.Tables("parameters").Rows(inc).Item(2))
            d13.Text = CStr(ds.Tables("parameters").Rows(inc).Item(3))
            d21.Text = CStr(ds.Tables("parameters").Rows(inc).Item(4))
            d22.Text = CStr(ds.Tables("parameters").Rows(inc).Item(5))
            d23.Text = CStr(ds.Tables("parameters").Rows(inc).Item(6))
            edw = 100
        Else
            Me.Close()
            finishexp.Show()
        End If
    End Sub

    Sub main_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Visualizzazione coodinate del mouse
        c1 = CInt((e.X - 292) / 7)
        c2 = CInt((705 - e.Y) / 7)

        '**********************visualizzazione variabili****************************************
        If c1 >= 0 And c2 >= 0 And c1 + c2 <= edw Then
            Me.Label2.Text = c1
            Me.Label3.Text = c2
            Me.Label5.Text = (edw - c1 - c2)
            ' Coefficients come from the master table (ds), never from the participant copy. Cash
            ' is edw - c1 - c2 and earns one per unit.
            Me.p1.Text = c1 * (ds.Tables("parameters").Rows(inc).Item(1)) + c2 * (ds.Tables("parameters").Rows(inc).Item(4)) + edw - c1 - c2
            Me.p2.Text = c1 * (ds.Tables("parameters").Rows(inc).Item(2)) + c2 * (ds.Tables("parameters").Rows(inc).Item(5)) + edw - c1 - c2
            Me.p3.Text = c1 * (ds.Tables("parameters").Rows(inc).Item(3)) + c2 * (ds.Tables("parameters").Rows(inc).Item(6)) + edw - c1 - c2
        Else
            Me.Label2.Text = ""
            Me.Label3.Text = ""
            Me.Label5.Text = CStr(edw)
            Me.p1.Text = ""
            Me.p2.Text = ""
            Me.p3.Text = ""
        End If
    End Sub

    Private Sub main_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDoubleClick
        ' The same bound as in MouseMove.
        If c1 >= 0 And c2 >= 0 And c1 + c2 <= edw Then

            Dim result As DialogResult = MessageBox.Show("Do You Confirm Your Choice?", "Important Question", MessageBoxButtons.YesNo)    'Evitare doppia uscita dalla form
            If result = Windows.Forms.DialogResult.Yes Then
                ' This holds within the first second, before the first tick, while rt still shows 180.
                If Val(rt.Text) > 179 Then
                    MessageBox.Show("Please consider about your choice carefully and make your choice again later")
                ElseIf Val(rt.Text) <= 0 Then
                    ' The time-out has already written the default and opened the next problem.
                    Me.Close()
                Else
                    '*****************stampa in accesso e registrazione parametri****************
                    Me.Close()
                    ' The builder attaches to da1 and supplies the UPDATE command that da1.Update
                    ' needs for the modified row.
                    Dim cmd1 As New OleDbCommandBuilder(da1)
                    ds1.Tables("parameters").Rows(inc).Item(8) = c1
                    ds1.Tables("parameters").Rows(inc).Item(9) = c2
                    ' Stored payoffs are rescaled as payoff / 12 + 2.5. For example, keeping all
                    ' 100 as cash gives 100 / 12 + 2.5 ≈ 10.83.
                    ds1.Tables("parameters").Rows(inc).Item(10) = ((c1 * (ds.Tables("parameters").Rows(inc).Item(1)) + c2 * (ds.Tables("parameters").Rows(inc).Item(4)) + edw - c1 - c2) / 12 + 2.5)
                    ds1.Tables("parameters").Rows(inc).Item(11) = ((c1 * (ds.Tables("parameters").Rows(inc).Item(2)) + c2 * (ds.Tables("parameters").Rows(inc).Item(5)) + edw - c1 - c2) / 12 + 2.5)
                    ds1.Tables("parameters").Rows(inc).Item(12) = ((c1 * (ds.Tables("parameters").Rows(inc).Item(3)) + c2 * (ds.Tables("parameters").Rows(inc).Item(6)) + edw - c1 - c2) / 12 + 2.5)
                    ' Only the participant copy is written; the master dataset ds is read and
                    ' never updated.
                    da1.Update(ds1, "parameters")

                    '**********************richiamo dei parametri successivii succesivi************************************
                    If inc < (MaxRows - 1) Then
                        Dim go As New main(inc + 1)
                        go.Show()
                        Me.Hide()
                    Else
                        '*******************passaggio al questionario finale****************************************
                        Me.Close()
                        finishexp.Show()
                    End If

                End If

            ElseIf result = Windows.Forms.DialogResult.No Then
                MessageBox.Show("Please make your decision before the Time Out")
                ' Answering No once the countdown has reached zero stores the same default as the
                ' time-out.
                If Val(Me.rt.Text) = 0 Then
                    Dim cmd As New OleDbCommandBuilder(da1)
                    ds1.Tables("parameters").Rows(inc).Item(8) = 0
                    ds1.Tables("parameters").Rows(inc).Item(9) = 0
                    ' 10.8 is the all-cash value above rounded to one decimal, and Items 8 and 9
                    ' record zero units.
                    ds1.Tables("parameters").Rows(inc).Item(10) = 10.8
                    ds1.Tables("parameters").Rows(inc).Item(11) = 10.8
                    ds1.Tables("parameters").Rows(inc).Item(12) = 10.8
                    da1.Update(ds1, "parameters")
                    Me.Close()
                End If


            End If
        Else
            ' Display a MessageBox.
            MessageBox.Show("Not a valid choice, please double click in the red triangle")
        End If

    End Sub
    Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick is one second, so the label shows 180 for the first second.
        Timer1.Interval = 1000
        ' The countdown parses rt's own text and lowers it by one on each tick.
        Me.rt.Text = Val(rt.Text) - 1
        ' At zero the default answer is stored and the sequence moves on the same way as after a
        ' confirmed choice.
        If Val(rt.Text) = 0 Then
            Me.Close()
            Dim cmd As New OleDbCommandBuilder(da1)
            ds1.Tables("parameters").Rows(inc).Item(8) = 0
            ds1.Tables("parameters").Rows(inc).Item(9) = 0
            ds1.Tables("parameters").Rows(inc).Item(10) = 10.8
            ds1.Tables("parameters").Rows(inc).Item(11) = 10.8
            ds1.Tables("parameters").Rows(inc).Item(12) = 10.8
            da1.Update(ds1, "parameters")

            If inc < (MaxRows - 1) Then
                Dim go As New main(inc + 1)
                go.Show()
                Me.Close()
            Else
                Me.Close()
                finishexp.Show()
            End If
        End If
    End Sub

    Sub rt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rt.Click

    End Sub

    Private Sub Label20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.Click

    End Sub

    Private Sub main_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim ctrl As Control
        ctrl = DirectCast(sender, Control)
        ' Any non-square size is replaced by 1024 × 768. That size is itself non-square, but
        ' setting it again changes nothing, so the handler does not loop.
        If ctrl.Size.Height <> ctrl.Size.Width Then
            ctrl.Size = New Size(1024, 768)
        End If
    End Sub

    Private Sub d12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d12.Click

    End Sub

    Private Sub d13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d13.Click

    End Sub
End Class
