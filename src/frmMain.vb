' Walks the user through a fixed yes/no flowchart about a broken thing, one step per screen. The
' current step number in questnow is the only navigation state. The Yes, No and Next handlers each
' map the current step to the next one and then call labelset, which redraws the text, the step
' number and which buttons can be pressed. Question steps take Yes or No, advice steps take Next,
' and step 11 is the end. endflag holds a second ending, reached by answering No at step 9, and
' both Load and New reset the two fields to start again.
Partial Public Class frmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        System.Windows.Forms.Application.EnableVisualStyles()
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Current step, 1 to 11; every handler reads it, and labelset must be called after any change
    ''' for the screen to match.
    ''' </summary>
    Dim questnow As Short
    ''' <summary>
    ''' Scratch flag set inside labelset only: True for a question step, False for an advice step.
    ''' </summary>
    Dim yesno As Boolean
    ''' <summary>
    ''' Once True, labelset shows the unhappy ending whatever questnow holds; only Load and cmdNew
    ''' clear it.
    ''' </summary>
    Dim endflag As Boolean

    ''' <summary>
    ''' The form and picture box both take the icon associated with the running executable, then the
    ''' chart starts at step 1.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        picProgIco.BackgroundImageLayout = ImageLayout.Stretch
        picProgIco.BackgroundImage = Icon.ExtractAssociatedIcon(Application.ExecutablePath).ToBitmap
        Icon = Icon.ExtractAssociatedIcon(Application.ExecutablePath)
        questnow = 1
        endflag = False
        Call labelset()
    End Sub

    ''' <summary>
    ''' Each branch exits after moving, so the order of the checks does not matter; for example,
    ''' step 3 (Yes) goes to 4, and steps 5 and 6 both lead to 8.
    ''' </summary>
    Private Sub cmdYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdYes.Click
        If questnow = 1 Then
            questnow = 2
            Call labelset()
            Exit Sub
        End If

        If questnow = 3 Then
            questnow = 4
            Call labelset()
            Exit Sub
        End If

        If questnow = 6 Then
            questnow = 8
            Call labelset()
            Exit Sub
        End If

        If questnow = 5 Then
            questnow = 8
            Call labelset()
            Exit Sub
        End If

        If questnow = 9 Then
            questnow = 11
            Call labelset()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' For example, step 1 (No) goes to 3, and 3 goes to 5. At step 9 the step number stays 9, but
    ''' endflag makes the final labelset show the unhappy ending; at any other step this call just
    ''' redraws the same screen.
    ''' </summary>
    Private Sub cmdNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNo.Click
        If questnow = 1 Then
            questnow = 3
            Call labelset()
            Exit Sub
        End If

        If questnow = 6 Then
            questnow = 7
            Call labelset()
            Exit Sub
        End If

        If questnow = 3 Then
            questnow = 5
            Call labelset()
            Exit Sub
        End If

        If questnow = 5 Then
            questnow = 10
            Call labelset()
            Exit Sub
        End If

        If questnow = 9 Then
            endflag = True
        End If
        Call labelset()
    End Sub

    ''' <summary>
    ''' Next moves from an advice step to the following step, such as 4 to 6 or 8 to 9; steps 2, 7
    ''' and 10 all lead to the end at 11.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        If questnow = 2 Then
            questnow = 11
            Call labelset()
            Exit Sub
        End If
        If questnow = 4 Then
            questnow = 6
            Call labelset()
            Exit Sub
        End If
        If questnow = 6 Then
            questnow = 7
            Call labelset()
            Exit Sub
        End If
        If questnow = 10 Then
            questnow = 11
            Call labelset()
            Exit Sub
        End If
        If questnow = 8 Then
            questnow = 9
            Call labelset()
            Exit Sub
        End If
        If questnow = 7 Then
            questnow = 11
            Call labelset()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Shows the step number and text for questnow, then enables Yes and No for questions or Next
    ''' for advice.
    ''' </summary>
    Sub labelset()
        txtNum.Text = questnow
        yesno = True
        If endflag = False Then
            If questnow = 1 Then
                lblQuestion.Text = "Эта хреновина работает ?"
            End If

            If questnow = 2 Then
                lblQuestion.Text = "Не трогай ее"
                yesno = False
            End If

            If questnow = 3 Then
                lblQuestion.Text = "Ты ее трогал\а\ ?"
            End If

            If questnow = 4 Then
                lblQuestion.Text = "Ох, и зря ты это сделал\а\"
                yesno = False
            End If

            If questnow = 5 Then
                lblQuestion.Text = "Кто-нибудь из-за поломки рассердился ?"
            End If

            If questnow = 6 Then
                lblQuestion.Text = "Кто-нибудь об этом знает ?"
            End If

            If questnow = 7 Then
                lblQuestion.Text = "Держи это при себе"
                yesno = False
            End If

            If questnow = 8 Then
                lblQuestion.Text = "Не повезло тебе"
                yesno = False
            End If

            If questnow = 9 Then
                lblQuestion.Text = "Ты можешь свалить вину на кого-нибудь другого ?"
            End If

            If questnow = 10 Then
                lblQuestion.Text = "Забудь об этом"
                yesno = False
            End If

            If yesno = True Then
                cmdYes.Enabled = True
                cmdNo.Enabled = True
                cmdNext.Enabled = False
            Else
                cmdYes.Enabled = False
                cmdNo.Enabled = False
                cmdNext.Enabled = True
            End If

            ' This has to run after the yesno block: step 11 leaves yesno True, so without this
            ' override Yes and No would stay enabled at the end.
            If questnow = 11 Then
                lblQuestion.Text = "НЕТ ПРОБЛЕМ!"
                cmdYes.Enabled = False
                cmdNo.Enabled = False
                cmdNext.Enabled = False
            End If
        Else
            lblQuestion.Text = "Ты самый несчастный человек на свете"
            cmdYes.Enabled = False
            cmdNo.Enabled = False
            cmdNext.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Clearing endflag is needed as well as resetting the step, or labelset would keep showing the
    ''' unhappy ending.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        endflag = False
        questnow = 1
        Call labelset()
    End Sub

    ''' <summary>
    ''' End stops the whole program at once rather than closing the form through its normal events.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        End
    End Sub

    ''' <summary>
    ''' One button toggles the about panel, and its caption switches between "Ok" and the about
    ''' label to match.
    ''' </summary>
    Private Sub cmdAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbout.Click
        If fraAbout.Visible = False Then
            fraAbout.Visible = True
            cmdAbout.Text = "Ok"
        Else
            fraAbout.Visible = False
            cmdAbout.Text = "О программе"
        End If
    End Sub

    Private Sub lnkMail_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMail.LinkClicked
        ' The shell, or xdg-open where it can't, opens the default mail client with the subject filled in.
        Call OpenUrl("mailto:author@mail.example?subject=ProblemsProgram")
    End Sub

    Private Sub lnkSite_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSite.LinkClicked
        Call OpenUrl("http://program-site.example")
    End Sub

    ''' <summary>
    ''' Hands url to the shell. Where the shell can't open it (Mono on Linux), xdg-open gets it.
    ''' </summary>
    Sub OpenUrl(ByVal url As String)
        ' Only Win32Exception falls through to xdg-open; other errors, or a failure of xdg-open
        ' itself, reach the caller.
        Try
            System.Diagnostics.Process.Start(url)
        Catch ex As System.ComponentModel.Win32Exception
            System.Diagnostics.Process.Start("xdg-open", url)
        End Try
    End Sub

End Class
