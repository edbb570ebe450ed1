''' <summary>
''' Parameters of a GUI or Crystal report (MAINFORM.MENUCLICK): the caller sets reportid and reads
''' Tfromdate/Ttodate.Value and Ttextname1..3.Text after OK. When the report's
''' Report_ConfigQuery.DIALOGQUERY (lines of name, query, label, show, cells split by ChrW(14),
''' quotes stored as U+0986) describes fromdate, todate or textname1..3, its label names the box,
''' show 0 hides it and a query fills the box's suggestions; otherwise every box is shown.
''' Enter = OK, Esc = Cancel.
''' </summary>
Public Class REPORT_DIALOG
    Inherits System.Windows.Forms.Form

    Public reportid As String = ""
    Friend WithEvents Tfromdate As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "dd/MM/yyyy", .Width = 200}
    Friend WithEvents Ttodate As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "dd/MM/yyyy", .Width = 200}
    Friend WithEvents Ttextname1 As New TextBox With {.Width = 200}
    Friend WithEvents Ttextname2 As New TextBox With {.Width = 200}
    Friend WithEvents Ttextname3 As New TextBox With {.Width = 200}
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .DialogResult = Windows.Forms.DialogResult.OK, .Size = New Size(75, 26)}
    Friend WithEvents Cancel_Button As New Button With {.Text = "Cancel", .DialogResult = Windows.Forms.DialogResult.Cancel, .Size = New Size(75, 26)}
    ''' <summary>The boxes by their DIALOGQUERY name, each with its label.</summary>
    Private ReadOnly Boxes As New Dictionary(Of String, Control)
    Private ReadOnly Labels As New Dictionary(Of String, Label)
    ''' <summary>The boxes DIALOGQUERY hides (show 0).</summary>
    Private ReadOnly Hidden As New List(Of String)

    Public Sub New()
        Text = "REPORT"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        Tfromdate.Value = Now.Date
        Ttodate.Value = Now.Date
        AddBox("fromdate", "From Date", Tfromdate)
        AddBox("todate", "To Date", Ttodate)
        AddBox("textname1", "Text 1", Ttextname1)
        AddBox("textname2", "Text 2", Ttextname2)
        AddBox("textname3", "Text 3", Ttextname3)
        Controls.AddRange(New Control() {OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button
        PlaceBoxes()
    End Sub

    Private Sub AddBox(ByVal Name As String, ByVal Caption As String, ByVal Box As Control)
        Dim Caption_Label As New Label With {.Text = Caption, .AutoSize = True}
        Boxes.Add(Name, Box)
        Labels.Add(Name, Caption_Label)
        Controls.Add(Caption_Label)
        Controls.Add(Box)
    End Sub

    ''' <summary>Stacks the shown boxes from the top, right of the widest label, and puts the buttons below them.</summary>
    Private Sub PlaceBoxes()
        Dim X As Integer = 100
        For Each Name As String In Boxes.Keys
            If Not Hidden.Contains(Name) Then X = Math.Max(X, Labels(Name).PreferredWidth + 24)
        Next
        Dim Y As Integer = 12
        For Each Name As String In Boxes.Keys
            If Hidden.Contains(Name) Then Continue For
            Labels(Name).Location = New Point(12, Y + 3)
            Boxes(Name).Location = New Point(X, Y)
            Y += 30
        Next
        Cancel_Button.Location = New Point(X + 200 - Cancel_Button.Width, Y + 6)
        OK_Button.Location = New Point(Cancel_Button.Left - OK_Button.Width - 6, Y + 6)
        ClientSize = New Size(X + 212, Cancel_Button.Bottom + 12)
    End Sub

    Private Sub REPORT_DIALOG_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim DialogData As String = ""
        Try
            Using Cmd As New SqlCommand("SELECT DIALOGQUERY FROM Report_ConfigQuery WHERE REPORTID=@ID", General_Class.Con_Open)
                Cmd.Parameters.AddWithValue("@ID", reportid)
                DialogData = Convert.ToString(Cmd.ExecuteScalar())
            End Using
        Catch ex As Exception
        End Try
        DialogData = DialogData.Replace(ChrW(&H986), "'")
        For Each Line As String In DialogData.Split(ControlChars.Lf)
            Dim Cells As String() = Line.Trim(ControlChars.Cr, ControlChars.Lf).Split(ChrW(14))
            Dim Name As String = Cells(0).ToLower
            If Cells.Length < 4 OrElse Not Boxes.ContainsKey(Name) Then Continue For
            If Cells(2) <> "" Then Labels(Name).Text = Cells(2)
            If Val(Cells(3)) = 0 Then Hidden.Add(Name)
            Boxes(Name).Visible = Not Hidden.Contains(Name)
            Labels(Name).Visible = Not Hidden.Contains(Name)
            If TypeOf Boxes(Name) Is TextBox AndAlso Cells(1) <> "" AndAlso Cells(1).ToLower <> "none" Then FillSuggestions(CType(Boxes(Name), TextBox), Cells(1))
        Next
        PlaceBoxes()
        For Each Name As String In Boxes.Keys
            If Not Hidden.Contains(Name) Then ActiveControl = Boxes(Name) : Exit For
        Next
    End Sub

    ''' <summary>The first column of the query's rows become the box's suggestions.</summary>
    Private Sub FillSuggestions(ByVal Box As TextBox, ByVal Query As String)
        Dim DT As DataTable = General_Class.Get_Datatable(Query)
        If DT Is Nothing OrElse DT.Columns.Count = 0 Then Exit Sub
        For Each Row As DataRow In DT.Rows
            Box.AutoCompleteCustomSource.Add(Convert.ToString(Row(0)))
        Next
        Box.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Box.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub
End Class
