''' <summary>
''' The question window at the bottom of the work area: the exam and task number, the task's text,
''' and the button 次へ that grades the task, closes it and opens the next one; after the last
''' task it shows the score.
''' </summary>
Public Class frmQuestion
    Inherits Form

    Private ReadOnly lblNumber As New Label With {.Dock = DockStyle.Top, .Height = 24}
    Private ReadOnly txtQuestion As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .TabStop = False, .ScrollBars = ScrollBars.Vertical}
    Private WithEvents btnNext As New Button With {.Text = "次へ", .Dock = DockStyle.Right, .Width = 100}
    '正解した問題の数
    Private Score As Integer

    Public Sub New()
        Text = My.Application.Info.Title
        StartPosition = FormStartPosition.Manual
        FormBorderStyle = FormBorderStyle.FixedSingle
        MaximizeBox = False
        Height = 200
        Controls.AddRange(New Control() {txtQuestion, btnNext, lblNumber})
    End Sub

    Private Sub frmQuestion_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim area As Drawing.Rectangle = Screen.PrimaryScreen.WorkingArea
        SetBounds(area.Left, area.Bottom - Height, area.Width, Height)
        ShowQuestion()
    End Sub

    Private Sub ShowQuestion()
        lblNumber.Text = "第" & BunruiNo + 1 & "回　問題 " & QuestionNo + 1 & " / " & CourceQuestionNum(BunruiNo)
        With ShikenInfo(BunruiNo, QuestionNo)
            Dim text As String = .Question
            For k As Integer = 0 To .SetsumonCount - 1
                text &= vbCrLf & .QuestionInfo(k).Question
            Next
            txtQuestion.Text = text
        End With
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        btnNext.Enabled = False
        If GradeQuestion() Then Score += 1
        CloseQuestion()
        If QuestionNo + 1 >= CourceQuestionNum(BunruiNo) Then
            MsgBoxNotice("採点結果：" & Score & " / " & CourceQuestionNum(BunruiNo) & " 問正解")
            Close()
            Exit Sub
        End If
        QuestionNo += 1
        ActivateQuestion()
        btnNext.Enabled = True
        ShowQuestion()
    End Sub

    Private Sub frmQuestion_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        QuitApp()
        RestoreAllOptions()
    End Sub
End Class
