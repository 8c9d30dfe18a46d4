''' <summary>
''' Shows a dialog sized to fit its caption, prompt, icon and button set, all taken from properties
''' that must be set before the form loads. The Buttons setter also records how many buttons that
''' set shows, and Load uses that count for the minimum width. On Load the title and prompt are
''' measured through the scratch label lbl_test, and the form is sized from those widths, the prompt
''' label's height and fixed margins. Load then picks the icon, lays the chosen buttons along the
''' bottom and hides the rest.
''' </summary>
Public Class frm_MessageBox

    ''' <summary>
    ''' Number of buttons the current Buttons value shows; only the Buttons setter assigns it, so it
    ''' stays zero until then.
    ''' </summary>
    Private _button_count As Integer
    Private _Prompt As String
    Private _BoxIcon As xMessageBox.Icons
    Private _Buttons As xMessageBox.Buttons
    Private _Title As String

    Private Sub frm_MessageBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        lbl_prompt.Text = _Prompt

        Me.Text = _Title


        'Don't change the margins unless for exceptional problems.
        Dim BOX_MARGINS As Integer = 24

        'Don't change the parameters
        'BOX_ICON_MIN_WIDTH = 48 AND BOX_ICON_MIN_HEIGHT = 48

        Dim BOX_ICON_MIN_WIDTH As Integer = 48
        Dim BOX_ICON_MIN_HEIGHT As Integer = 48
        Dim BOX_BUTTON_WIDTH As Integer = 83
        Dim BOX_BUTTON_HEIGHT As Integer = 23
        ' Width of the button row: each button is 83 wide with a 10-pixel gap between neighbours,
        ' e.g. three buttons give 3*83 + 2*10 = 269. With the count still zero this is -10 and
        ' never raises the width.
        Dim THIS_MIN_WIDTH As Integer = BOX_BUTTON_WIDTH * _button_count + (_button_count - 1) * 10


        'Setting the prompt width
        Dim lbl_prompt_width As Integer
        Dim lbl_prompt_height As Integer

        Dim THIS_WIDTH As Integer
        Dim THIS_HEIGHT As Integer
        Dim THIS_FONT As Font

        ' The title is measured in this font and the prompt below in Tahoma 8.25, each time by
        ' reading back lbl_test.Width after its text and font change.
        THIS_FONT = New Font("Trebuchet MS", 9.75, FontStyle.Regular, GraphicsUnit.Point, 0)
        lbl_test.Text = _Title
        lbl_test.Font = THIS_FONT

        Dim TITLE_LENGTH As Integer = lbl_test.Width
        ' The label lets go of each font before that font is disposed, so it never holds a
        ' disposed font.
        lbl_test.Font = Nothing
        THIS_FONT.Dispose()

        THIS_FONT = New Font("Tahoma", 8.25, FontStyle.Regular, GraphicsUnit.Point, 0)
        lbl_test.Text = _Prompt
        lbl_test.Font = THIS_FONT

        lbl_prompt_width = lbl_test.Width
        lbl_test.Font = Nothing
        THIS_FONT.Dispose()

        ' Taking the larger of the two widths keeps the form wide enough for the caption even when
        ' the prompt is shorter.
        If lbl_prompt_width < TITLE_LENGTH Then
            lbl_prompt_width = TITLE_LENGTH
        End If

        lbl_prompt_height = lbl_prompt.Height

        ' Content width is prompt plus icon plus the gap between them, floored at the button row;
        ' e.g. a 200-wide prompt gives 200 + 24 + 48 = 272, which beats 269 for three buttons, and
        ' the form becomes 272 + 48 = 320.
        THIS_WIDTH = lbl_prompt_width + BOX_MARGINS + BOX_ICON_MIN_WIDTH

        If THIS_WIDTH < THIS_MIN_WIDTH Then
            THIS_WIDTH = THIS_MIN_WIDTH
        End If
        Me.Width = THIS_WIDTH + 2 * BOX_MARGINS

        'Setting the height
        THIS_HEIGHT = BOX_ICON_MIN_HEIGHT
        ' The content band is as tall as the taller of the icon and the prompt label, plus one
        ' margin; a 13-high label gives 48 + 24 = 72, and the form height is 72 + 72 + 23 = 167.
        If THIS_HEIGHT < lbl_prompt_height Then THIS_HEIGHT = lbl_prompt_height
        THIS_HEIGHT = THIS_HEIGHT + BOX_MARGINS
        Me.Height = THIS_HEIGHT + 3 * BOX_MARGINS + BOX_BUTTON_HEIGHT

        'Setting the locations for icon and prompt
        pic_icon.Location = New Point(BOX_MARGINS, BOX_MARGINS)
        ' The prompt is right-aligned one margin from the form's right edge, e.g. 320 - 24 - 200 =
        ' 96, which leaves the icon at 24 to 72 on the left.
        lbl_prompt.Location = New Point(Me.Width - BOX_MARGINS - lbl_prompt_width, BOX_MARGINS)

        'Setting the form icon
        Select Case _BoxIcon
            ' A value outside these five cases leaves the picture box image as it was.
            Case xMessageBox.Icons.Critical
                pic_icon.Image = My.Resources.error_48
            Case xMessageBox.Icons.Information
                pic_icon.Image = My.Resources.information_48
            Case xMessageBox.Icons.Question
                pic_icon.Image = My.Resources.question_48
            Case xMessageBox.Icons.Trusted
                pic_icon.Image = My.Resources.trusted_48
            Case xMessageBox.Icons.Warning
                pic_icon.Image = My.Resources.warning_48
        End Select


        'Setting the locations of buttons
        Select Case _Buttons
            ' Every set shares one row whose top is two margins plus a button height above the
            ' form's bottom (167 - 48 - 23 = 96 in the example); buttons start at the left margin,
            ' each next one sits 93 further right, and buttons outside the set are hidden.
            Case xMessageBox.Buttons.AbortRetryIgnore
                btn_ignore.Location = New Point(BOX_MARGINS, Me.Height - 2 * BOX_MARGINS - BOX_BUTTON_HEIGHT)
                btn_retry.Location = New Point(BOX_MARGINS + BOX_BUTTON_WIDTH + 10, Me.Height - 2 * BOX_MARGINS - BOX_BUTTON_HEIGHT)
                btn_abort.Location = New Point(BOX_MARGINS + BOX_BUTTON_WIDTH * 2 + 20, Me.Height - 2 * BOX_MARGINS - BOX_BUTTON_HEIGHT)
                btn_cancel.Visible = False
                btn_no.Visible = False
                btn_ok.Visible = False
                btn_yes.Visible = False
            Case xMessageBox.Buttons.OKCancel
                btn_cancel.Location = New Point(BOX_MARGINS, Me.Height - 2 * BOX_MARGINS - BOX_BUTTON_HEIGHT)
                btn_ok.Location = New Point(BOX_MARGINS + BOX_BUTTON_WIDTH + 10, Me.Height - 2 * BOX_MARGINS - BOX_BUTTON_HEIGHT)
                btn_abort.Visible = False
                btn_ignore.Visible = False
                btn_retry.Visible = False
                btn_yes.Visible = False
                btn_no.Visible = False
            Case xMessageBox.Buttons.OKOnly
                btn_ok.Location = New Point(BOX_MARGINS, Me.Height - 2 * BOX_MARGINS - BOX_BUTTON_HEIGHT)
                btn_abort.Visible = False
                btn_ignore.Visible = False
                btn_retry.Visible = False
                btn_yes.Visible = False
                btn_no.Visible = False
                btn_cancel.Visible = False
            Case xMessageBox.Buttons.RetryCancel
                btn_cancel.Location = New Point(BOX_MARGINS, Me.Height - 2 * BOX_MARGINS - BOX_BUTTON_HEIGHT)
                btn_retry.Location = New Point(BOX_MARGINS + BOX_BUTTON_WIDTH + 10, Me.Height - 2 * BOX_MARGINS - BOX_BUTTON_HEIGHT)
                btn_abort.Visible = False
                btn_ignore.Visible = False
                btn_ok.Visible = False
                btn_yes.Visible = False
                btn_no.Visible = False
            Case xMessageBox.Buttons.YesNo
                btn_no.Location = New Point(BOX_MARGINS, Me.Height - 2 * BOX_MARGINS - BOX_BUTTON_HEIGHT)
                btn_yes.Location = New Point(BOX_MARGINS + BOX_BUTTON_WIDTH + 10, Me.Height - 2 * BOX_MARGINS - BOX_BUTTON_HEIGHT)
                btn_abort.Visible = False
                btn_ignore.Visible = False
                btn_retry.Visible = False
                btn_ok.Visible = False
                btn_cancel.Visible = False
            Case xMessageBox.Buttons.YesNoCancel
                btn_cancel.Location = New Point(BOX_MARGINS, Me.Height - 2 * BOX_MARGINS - BOX_BUTTON_HEIGHT)
                btn_no.Location = New Point(BOX_MARGINS + BOX_BUTTON_WIDTH + 10, Me.Height - 2 * BOX_MARGINS - BOX_BUTTON_HEIGHT)
                btn_yes.Location = New Point(BOX_MARGINS + BOX_BUTTON_WIDTH * 2 + 20, Me.Height - 2 * BOX_MARGINS - BOX_BUTTON_HEIGHT)
                btn_abort.Visible = False
                btn_ignore.Visible = False
                btn_retry.Visible = False
                btn_ok.Visible = False
        End Select


    End Sub


    Property Prompt() As String
        Get
            Return _Prompt
        End Get
        Set(ByVal value As String)
            _Prompt = value
        End Set
    End Property

    Property BoxIcon() As xMessageBox.Icons
        Get
            Return _BoxIcon
        End Get
        Set(ByVal value As xMessageBox.Icons)
            _BoxIcon = value
        End Set
    End Property

    Property Buttons() As xMessageBox.Buttons
        Get
            Return _Buttons
        End Get
        Set(ByVal value As xMessageBox.Buttons)
            _Buttons = value

            Select Case _Buttons
                Case xMessageBox.Buttons.AbortRetryIgnore
                    _button_count = 3
                Case xMessageBox.Buttons.OKCancel
                    _button_count = 2
                Case xMessageBox.Buttons.OKOnly
                    _button_count = 1
                Case xMessageBox.Buttons.RetryCancel
                    _button_count = 2
                Case xMessageBox.Buttons.YesNo
                    _button_count = 2
                Case xMessageBox.Buttons.YesNoCancel
                    _button_count = 3
            End Select

        End Set
    End Property

    Property Title() As String
        Get
            Return _Title
        End Get
        Set(ByVal value As String)
            _Title = value
        End Set
    End Property


End Class
