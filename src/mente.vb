''' <summary>
''' Keeps two editable lists, names and goods, each stored as a text file in the メンテナンス folder
''' beside the executable. On load both files are read line by line into their list boxes, which
''' then hold the data. Every add or delete rewrites the whole matching file from its list box.
''' Closing the form shows a new main form.
''' </summary>
Public Class mente

    Public Sub New()
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Private Sub cmd登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd登録.Click
        Dim max As Integer
        Dim lp As Integer
        Dim temppath As String
        Dim fs As System.IO.StreamWriter

        If txtName.Text = "" Then
            Exit Sub
        End If
        temppath = System.Windows.Forms.Application.StartupPath() & "\メンテナンス\name.txt"
        ' Opening with append False empties the file at once. Because this comes before Add, a
        ' failure to open leaves the list unchanged.
        fs = New System.IO.StreamWriter(temppath, False, System.Text.Encoding.Default)
        max = lstName.Items.Count

        lstName.Items.Add(txtName.Text)
        ' max was taken before Add, so it is the index of the new entry: with 3 items, max is 3
        ' and indexes 0 to 3 are written.
        For lp = 0 To max
            fs.WriteLine(lstName.Items(lp))
        Next
        fs.Close()
        txtName.Text = ""
    End Sub

    Private Sub cmd削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd削除.Click
        ' With nothing selected, SelectedIndex is -1 and RemoveAt raises an error that is skipped
        ' here, so the file is rewritten with the list unchanged.
        On Error Resume Next
        Dim max As Integer
        Dim lp As Integer
        Dim temppath As String
        Dim fs As System.IO.StreamWriter

        lstName.Items.RemoveAt(lstName.SelectedIndex)
        ' From here errors are raised, so a file that can't be written is not passed over in silence.
        On Error GoTo 0
        temppath = System.Windows.Forms.Application.StartupPath() & "\メンテナンス\name.txt"
        fs = New System.IO.StreamWriter(temppath, False, System.Text.Encoding.Default)
        ' This is counted after removal: with 2 items left, indexes 0 and 1 are written, and an
        ' empty list gives max -1 and an empty file.
        max = lstName.Items.Count - 1

        For lp = 0 To max
            fs.WriteLine(lstName.Items(lp))
        Next
        fs.Close()
        txtName.Text = ""
    End Sub

    Private Sub cmd登録2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd登録2.Click
        Dim max As Integer
        Dim lp As Integer
        Dim temppath As String
        Dim fs As System.IO.StreamWriter

        If txtGoods.Text = "" Then
            Exit Sub
        End If
        temppath = System.Windows.Forms.Application.StartupPath() & "\メンテナンス\goods.txt"
        fs = New System.IO.StreamWriter(temppath, False, System.Text.Encoding.Default)
        ' This works like the name list, where the count taken before Add becomes the new item's
        ' index.
        max = lstGoods.Items.Count

        lstGoods.Items.Add(txtGoods.Text)
        For lp = 0 To max
            fs.WriteLine(lstGoods.Items(lp))
        Next
        fs.Close()
        txtGoods.Text = ""
    End Sub

    Private Sub cmd削除2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd削除2.Click
        On Error Resume Next
        Dim max As Integer
        Dim lp As Integer
        Dim temppath As String
        Dim fs As System.IO.StreamWriter

        lstGoods.Items.RemoveAt(lstGoods.SelectedIndex)
        On Error GoTo 0
        temppath = System.Windows.Forms.Application.StartupPath() & "\メンテナンス\goods.txt"
        fs = New System.IO.StreamWriter(temppath, False, System.Text.Encoding.Default)
        max = lstGoods.Items.Count - 1

        For lp = 0 To max
            fs.WriteLine(lstGoods.Items(lp))
        Next
        fs.Close()
        txtGoods.Text = ""
    End Sub

    Private Sub mente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim namepath As String
        Dim goodspath As String
        Dim myFile As Integer

        txtName.Focus()
        namepath = System.Windows.Forms.Application.StartupPath() & "\メンテナンス\name.txt"
        goodspath = System.Windows.Forms.Application.StartupPath() & "\メンテナンス\goods.txt"
        ' One file number serves both files because the first is closed before the second is
        ' opened.
        myFile = FreeFile()
        lstName.Items.Clear()
        ' Both files must exist, since opening a missing file in Input mode raises an error that
        ' nothing here catches.
        FileOpen(myFile, namepath, OpenMode.Input)
        Do Until EOF(myFile)
            lstName.Items.Add(LineInput(myFile))
        Loop

        FileClose(myFile)
        FileOpen(myFile, goodspath, OpenMode.Input)
        lstGoods.Items.Clear()
        Do Until EOF(myFile)
            lstGoods.Items.Add(LineInput(myFile))
        Loop
        FileClose(myFile)

    End Sub

    Private Sub mente_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The close is not cancelled, so this form goes away while a fresh main form is shown.
        Dim frm As New main()
        frm.Show()
    End Sub
End Class
