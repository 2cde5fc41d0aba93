''' <summary>
''' Acts as a help screen where clicking a question label retitles the group box and shows only that
''' question's answer labels, starting with all answers hidden and logging any exception.
''' </summary>
Public Class BlackList_guide


    Private Sub lblWhatis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWhatIs.Click
        Try
            Me.MainGroupBox.Text = "What is a BlackList?"
            ' The "what" answer is split over two labels, so both are shown together, and each
            ' handler sets all four labels so answers never overlap.
            Me.lblWhatAnswer1.Visible = True
            Me.lblWhatAnswer2.Visible = True
            Me.lblWhyAnswer.Visible = False
            Me.lblHowAnswer1.Visible = False
        Catch ex As Exception
            ' Exceptions are logged with message, stack trace and source and not rethrown, so a
            ' failure leaves the labels as they were.
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub lblWhy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWhy.Click
        Try
            Me.MainGroupBox.Text = "Why am I on the BlackList?"
            Me.lblWhatAnswer1.Visible = False
            Me.lblWhatAnswer2.Visible = False
            Me.lblWhyAnswer.Visible = True
            Me.lblHowAnswer1.Visible = False
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub BlackList_Help_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' My.Forms.mainForm is the default instance, created on first access if needed.
            Me.Icon = My.Forms.mainForm.Icon

            Me.MainGroupBox.Text = "BlackList Assistance"
            ' All answers start hidden until a question is clicked.
            Me.lblWhatAnswer1.Visible = False
            Me.lblWhatAnswer2.Visible = False
            Me.lblWhyAnswer.Visible = False
            Me.lblHowAnswer1.Visible = False
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub lblHow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHow.Click
        Try
            Me.MainGroupBox.Text = "How can I get off the BlackList?"
            Me.lblWhatAnswer1.Visible = False
            Me.lblWhatAnswer2.Visible = False
            Me.lblWhyAnswer.Visible = False
            Me.lblHowAnswer1.Visible = True
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
End Class
