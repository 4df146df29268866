' Lets the user choose how many words to use and, at some levels and states, a word category, then
' passes control to the next form through ChangeForms. Load fills fixed tables once per form
' instance: word counts and category visibility per level, plus left positions. Activated reads
' glbLevel and glbState and lays out the controls from those tables, once per visit. Category
' buttons show three labels at a time from a rotating index. Go and the category buttons set
' glbNumWords or glbselectedCategory before changing forms.
Option Strict Off
Option Explicit On
Friend Class formCategory
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Index of the next category label to show. Load sets it to 0 only once, so each later visit
	''' goes on with the rotation where the last one stopped.
	''' </summary>
	Dim moreCategories As Short
    Dim isInitializing As Boolean = True
    Dim isSetUp As Boolean = False
    ''' <summary>
    ''' Rows are indexed by glbLevel and columns by radio button. Load fills only rows 1 to 4 and
    ''' columns 0 to 2, with the counts for the first three buttons.
    ''' </summary>
    Dim shtNumWords(4, 3) As Short
    ''' <summary>
    ''' Indexed by glbLevel: True shows the category label, buttons and More, and hides Go.
    ''' </summary>
    Dim boolVisCategories(4) As Boolean
    Dim currentCategories(3) As Short
    ''' <summary>
    ''' Indexed by glbLevel. Load points every level at formAdvanced.
    ''' </summary>
    Dim refNextForm(4) As Form
    ''' <summary>
    ''' Left positions indexed by OnLeft, InMiddle and OnRight. The header version is for labels and
    ''' the details version is for the controls under them.
    ''' </summary>
    Dim intPosHeader(2) As Short
    Dim intPosDetails(2) As Short
    Const OnLeft As Short = 0
    Const OnRight As Short = 2
    Const InMiddle As Short = 1
    Dim rbNumberOfQuestions(4) As RadioButton

    'cmdCategory holds the category buttons as a control array
    Dim cmdCategory(3) As Button

	''' <summary>
	''' The help topic is looked up by the current level and state.
	''' </summary>
	Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        Dim strHelpTopic As String
        strHelpTopic = glbHelpTopics(glbLevel, glbState)
        Call ShowHelp(strHelpTopic)
	End Sub

    Private Sub formCategory_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        isInitializing = True

        refNextForm(1) = formAdvanced
        refNextForm(2) = formAdvanced
        refNextForm(3) = formAdvanced
        refNextForm(4) = formAdvanced

        intPosHeader(OnLeft) = 90
        intPosHeader(InMiddle) = 375
        intPosHeader(OnRight) = 500

        intPosDetails(OnLeft) = 130
        intPosDetails(InMiddle) = 425
        intPosDetails(OnRight) = 600

        shtNumWords(1, 0) = 10
        shtNumWords(1, 1) = 25
        shtNumWords(1, 2) = 50
        boolVisCategories(1) = False

        shtNumWords(2, 0) = 10
        shtNumWords(2, 1) = 25
        shtNumWords(2, 2) = 50
        boolVisCategories(2) = False

        shtNumWords(3, 0) = 10
        shtNumWords(3, 1) = 25
        shtNumWords(3, 2) = 50
        boolVisCategories(3) = True

        shtNumWords(4, 0) = 10
        shtNumWords(4, 1) = 25
        shtNumWords(4, 2) = 50
        boolVisCategories(4) = True

        moreCategories = 0

    End Sub
    ''' <summary>
    ''' Shows the next three labels and records in currentCategories which label index each button
    ''' holds. For example, with glbnCategories 4 and moreCategories 2, the buttons get 2, 3 and 0,
    ''' and moreCategories ends at 1. With fewer than three categories, labels repeat.
    ''' </summary>
    Private Sub FillCommandButtons()
        Dim i As Short
        For i = 0 To 2
            cmdCategory(i).Text = glbCategoryLabels(moreCategories)
            currentCategories(i) = moreCategories
            moreCategories = moreCategories + 1
            If moreCategories >= glbnCategories Then moreCategories = 0
        Next i
    End Sub
    Private Sub formCategory_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        Dim i As Short
        ' A visit is set up once. Regaining focus (after a message box or another window) keeps
        ' the categories shown and the number chosen or typed.
        If isSetUp Then Exit Sub
        isSetUp = True
        ' isInitializing is True only from Load to the end of the first activation, so the control
        ' arrays are filled once per form instance.
        If isInitializing Then
            rbNumberOfQuestions(0) = rb1
            rbNumberOfQuestions(1) = rb2
            rbNumberOfQuestions(2) = rb3
            rbNumberOfQuestions(3) = rb4

            cmdCategory(0) = cat0
            cmdCategory(1) = cat1
            cmdCategory(2) = cat2

        End If
        lblTitle.Text = glbLevelLabels(glbLevel) + " " + glbStateLabels(glbState)

        lblChoose.Visible = boolVisCategories(glbLevel)
        lblChoose.Left = intPosHeader(OnRight)
        cmdMore.Visible = boolVisCategories(glbLevel)
        cmdMore.Left = intPosDetails(OnRight)
        PanelRight.Left = intPosDetails(OnRight)

        For i = 0 To 2
            cmdCategory(i).Visible = boolVisCategories(glbLevel)
        Next i


        lblHowMany.Left = intPosHeader(InMiddle)
        lblHowMany.Visible = True
        ' PanelLeft sits 107 to the right of its label, and txtHowMany another 35 to the right.
        ' Both offsets are repeated when the label moves left further down.
        PanelLeft.Left = lblHowMany.Left + 107
        For i = 0 To 3
            rbNumberOfQuestions(i).Checked = False
            ' The fourth button has no number of its own: it stands for the box beside it.
            If i < 3 Then rbNumberOfQuestions(i).Text = CStr(shtNumWords(glbLevel, i))
            rbNumberOfQuestions(i).Enabled = True
            rbNumberOfQuestions(i).Visible = True
        Next i
        txtHowMany.Left = PanelLeft.Left + 35
        txtHowMany.Visible = True
        ' The box defaults to 3, but the first button is checked, so Go takes the first button's
        ' count unless the user picks the fourth.
        txtHowMany.Text = "3"
        rbNumberOfQuestions(0).Checked = True

        cmdGo.Visible = Not boolVisCategories(glbLevel)
        cmdGo.Left = lblHowMany.Left + 15

        ' In a quiz, glbNumWords starts at the first button's count, 10 for every level. Otherwise
        ' it is 0.
        If glbState = constQuiz Then
            glbNumWords = CInt(rbNumberOfQuestions(0).Text)
        Else
            glbNumWords = 0
        End If

        ' These levels always get fresh category labels and move the number controls left. In
        ' practice, the number controls are hidden and the category choice is centred, even where
        ' boolVisCategories is False for the level.
        If glbLevel = constIntermediate Or glbLevel = constAdvanced Then
            Call FillCommandButtons()

            lblHowMany.Visible = True

            lblHowMany.Left = intPosHeader(OnLeft)
            PanelLeft.Left = lblHowMany.Left + 107
            For i = 0 To 3
                rbNumberOfQuestions(i).Visible = True
            Next i
            txtHowMany.Left = PanelLeft.Left + 35
            If glbState = constPractice Then
                For i = 0 To 3
                    rbNumberOfQuestions(i).Visible = False
                Next i
                txtHowMany.Visible = False
                lblHowMany.Visible = False

                lblChoose.Visible = True

                lblChoose.Left = intPosHeader(InMiddle)
                cmdMore.Left = intPosDetails(InMiddle)
                PanelRight.Left = intPosDetails(InMiddle)

            End If
        End If
        isInitializing = False
    End Sub
    Private Sub formCategory_VisibleChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.VisibleChanged
        ' Leaving the form lets its next visit be set up anew.
        If Not Visible Then isSetUp = False
    End Sub
    Private Sub cmdHome_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHome.Click

        Call ChangeForms(Me, formHome)

    End Sub


    Private Sub cmdCategory_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cat2.Click, cat1.Click, cat0.Click

        'Find out what category it is
        Dim i As Short
        ' Each button's Tag holds its position, 0 to 2. That position picks the category index
        ' stored by FillCommandButtons.
        i = CShort(CType(eventSender, Button).Tag)
        glbselectedCategory = currentCategories(i)
        ' In a quiz the chosen number of words is taken as Go takes it.
        If glbState = constQuiz Then
            Call cmdGo_Click(cmdGo, eventArgs)
            Exit Sub
        End If
        ' The next form is chosen by comparing its Name string.
        If refNextForm(glbLevel).Name = "formAdvanced" Then
            glbNoSetup = False
        End If

        Call ChangeForms(Me, refNextForm(glbLevel))

    End Sub
    Private Sub cmdMore_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMore.Click
        Call FillCommandButtons()

    End Sub

    Private Sub cmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBack.Click
        Call ChangeForms(Me, formChoosePracticeOrQuiz)
    End Sub
    ''' <summary>
    ''' Only the first three buttons carry a count in their text. If none of them is checked, the
    ''' fourth is taken to mean the typed box.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGo.Click

        Dim i As Integer
        Dim isChecked As Boolean
        isChecked = False
        For i = 0 To 2
            If rbNumberOfQuestions(i).Checked Then
                isChecked = True
                glbNumWords = CInt(rbNumberOfQuestions(i).Text)
            End If
        Next i
        If Not isChecked Then
            Try
                ' An empty box makes CInt throw, so the user gets the message and the form stays
                ' open.
                glbNumWords = CInt(txtHowMany.Text)
            Catch ex As Exception
                MessageBox.Show("Please type a number")
                Exit Sub
            End Try
        End If

        ' Cleared before every form change from Go, just as the category path clears it for
        ' formAdvanced.
        glbNoSetup = False

        Call ChangeForms(Me, refNextForm(glbLevel))

    End Sub
    ''' <summary>
    ''' Closing this form and pressing Quit both end in ShutDown.
    ''' </summary>
    Private Sub formCategory_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Call ShutDown()
    End Sub
    Private Sub cmdQuit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdQuit.Click
        Call ShutDown()
    End Sub

    Private Sub txtHowMany_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtHowMany.KeyPress
        ' Only backspace and the digits 0 to 9 get through. Any other key is turned into 0 and
        ' marked handled, so it never reaches the box.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Once the text has more than 6 characters, only backspace passes. The box therefore holds
        ' at most 7 digits, such as 9999999, which still fits the Integer that CInt gives in
        ' cmdGo_Click.
        If Len(txtHowMany.Text) > 6 And KeyAscii <> Keys.Back Then
            Call formAdvanced.FlashNBeep(txtHowMany)
            KeyAscii = 0
        ElseIf (KeyAscii >= Keys.D0 And KeyAscii <= Keys.D9) Or KeyAscii = Keys.Back Then

        Else
            KeyAscii = 0
            Call formAdvanced.FlashNBeep(txtHowMany)
        End If
        ' Rejected keys become Chr(0), and Handled stops them from reaching the box.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
End Class
