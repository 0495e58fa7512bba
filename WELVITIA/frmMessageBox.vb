' A message dialog that shows text with an accept button, an optional cancel button, an optional
' icon or language banner and an optional beep on load. Most mb properties store nothing
' themselves: they read and write the form, label, text box and buttons directly, so the
' constructor only routes its arguments through them. The scroll flag decides whether the label or
' the text box shows the message. mbMessageIcon reads that flag and the language stored by the
' constructor, so an icon should be assigned after construction and before ShowDialog.
Option Strict On
Option Explicit On
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel

Public Class frmMessageBox

    ''' <summary>
    ''' Set only by the parameterized constructor and read once in the Load handler, so a form built
    ''' with the parameterless constructor never beeps.
    ''' </summary>
    Private systemBeep As Boolean
    ''' <summary>
    ''' An eMessageIcon value: None shows no image.
    ''' </summary>
    Private messageIconID As Integer = eMessageIcon.None
    Private selectedLanguage As String = ""

    ''' <summary>
    ''' Read by the mbMessageIcon setter to decide which message control to move and bring forward,
    ''' so it must be set before an icon is assigned.
    ''' </summary>
    Private mbScroll As Boolean = False

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        Me.mbAcceptValue = Windows.Forms.DialogResult.OK
        Me.mbCancelValue = Windows.Forms.DialogResult.Cancel
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub
    ''' <summary>
    ''' The message text is assigned before the scroll choice is made, and mbMessageText writes both
    ''' the label and the text box, so either view already holds the text.
    ''' </summary>
    Public Sub New(ByVal message As String, ByVal caption As String, ByVal acceptText As String, ByVal rsltAccept As DialogResult, ByVal cancelText As String, Optional ByVal rsltCancel As DialogResult = Windows.Forms.DialogResult.Cancel, Optional ByVal mbWidth As Integer = 200, Optional ByVal mbHeight As Integer = 120, Optional ByVal mbBeep As Boolean = False, Optional ByVal language As String = "ENG", Optional ByVal scroll As Boolean = False)
        MyBase.New()
        InitializeComponent()
        Me.mbMessageText = message
        Me.mbAcceptText = acceptText
        Me.mbAcceptValue = rsltAccept
        Me.mbCancelText = cancelText
        Me.mbCancelValue = rsltCancel
        Me.mbCaption = caption
        Me.mbHeight = mbHeight
        Me.mbWidth = mbWidth
        Me.StartPosition = FormStartPosition.CenterScreen
        systemBeep = mbBeep
        ' An empty cancel text leaves a single button, centred on the width set just above; a
        ' 200-wide form with a 75-wide button gives Left = CInt(100 - 37.5) = CInt(62.5) = 62,
        ' because CInt rounds halves to even.
        If cancelText = "" Then
            btnAccept.Left = CInt((Me.Width / 2) - (btnAccept.Width / 2))
            btnCancel.Visible = False
        End If
        Me.mbScroll = scroll
        If Not mbScroll Then
            lblMessage.BringToFront()
        Else
            txtMessage.BringToFront()
            txtMessage.Visible = True
            lblMessage.Visible = False
        End If
        ' The icon box stays hidden until mbMessageIcon assigns an image.
        pbIcon.Visible = False
        selectedLanguage = language

    End Sub

    Public Property mbCaption() As String
        Get
            Return Me.Text
        End Get
        Set(ByVal Value As String)
            Me.Text = Value
        End Set
    End Property

    Public Property mbMessageIcon() As Integer
        Get
            Return messageIconID
        End Get
        Set(ByVal Value As Integer)
            messageIconID = Value
            ' Entries 0 to 3 of the image list must be in the order Critical, Question,
            ' Exclamation, Information; a value matching no case leaves the previous image in
            ' place.
            Select Case messageIconID
                Case eMessageIcon.Critical
                    pbIcon.Image = ilIcons.Images.Item(0)
                Case eMessageIcon.Question
                    pbIcon.Image = ilIcons.Images.Item(1)
                Case eMessageIcon.Exclamation
                    pbIcon.Image = ilIcons.Images.Item(2)
                Case eMessageIcon.Information
                    pbIcon.Image = ilIcons.Images.Item(3)
                Case eMessageIcon.None
                    pbIcon.Image = Nothing
                Case eMessageIcon.Language
                    ' The language banner loads from paths relative to the working directory;
                    ' a missing file makes FromFile throw, and any other language code keeps the
                    ' previous image.
                    Select Case selectedLanguage
                        Case "ENG"
                            pbIcon.Image = Bitmap.FromFile("english/msgEnglish.png")
                        Case "FRA"
                            pbIcon.Image = Bitmap.FromFile("francais/msgFrancais.png")
                        Case "SPA"
                            pbIcon.Image = Bitmap.FromFile("espanol/msgEspanol.png")
                    End Select
            End Select

            If Not IsNothing(pbIcon.Image) Then
                pbIcon.Width = pbIcon.Image.Width
                pbIcon.Height = pbIcon.Image.Height
                pbIcon.BringToFront()
                If Not mbScroll Then
                    lblMessage.Left = pbIcon.Left + pbIcon.Width + 5
                    lblMessage.BringToFront()
                Else
                    txtMessage.Left = pbIcon.Left + pbIcon.Width + 5
                    txtMessage.BringToFront()
                    txtMessage.Visible = True
                    lblMessage.Visible = False
                End If
                ' Each assignment that yields an image widens the form again by the icon width
                ' plus 15, so assigning an icon twice grows the form twice; a 200-wide form with a
                ' 32-wide icon at Left 10 becomes 247, and the label width becomes 247 - (10 + 32
                ' + 30) = 175.
                Me.Width = Me.Width + pbIcon.Width + 15
                lblMessage.Width = Me.Width - (pbIcon.Left + pbIcon.Width + 30)
                ' The language banner is pinned near the top, while other icons are centred on the
                ' label; a 40-high label and a 32-high icon give Top = label Top + 4.
                If Value = eMessageIcon.Language Then
                    pbIcon.Top = 8
                Else
                    pbIcon.Top = CInt(lblMessage.Top + ((lblMessage.Height - pbIcon.Height) / 2))
                End If
                pbIcon.Visible = True
            Else
                If Not mbScroll Then
                    lblMessage.BringToFront()
                Else
                    txtMessage.BringToFront()
                    txtMessage.Visible = True
                    lblMessage.Visible = False
                End If
                pbIcon.Visible = False
            End If
        End Set
    End Property
    Public Property mbAcceptText() As String
        Get
            Return btnAccept.Text
        End Get
        Set(ByVal Value As String)
            btnAccept.Text = Value
        End Set
    End Property
    Public Property mbCancelText() As String
        Get
            Return btnCancel.Text
        End Get
        Set(ByVal Value As String)
            btnCancel.Text = Value
        End Set
    End Property
    Public Property mbAcceptValue() As DialogResult
        Get
            Return btnAccept.DialogResult
        End Get
        Set(ByVal Value As DialogResult)
            btnAccept.DialogResult = Value
        End Set
    End Property
    Public Property mbCancelValue() As DialogResult
        Get
            Return btnCancel.DialogResult
        End Get
        Set(ByVal Value As DialogResult)
            btnCancel.DialogResult = Value
        End Set
    End Property
    Public Property mbMessageText() As String
        Get
            Return lblMessage.Text
        End Get
        Set(ByVal Value As String)
            lblMessage.Text = Value
            txtMessage.Text = Value
            ' When an icon was chosen earlier, both message controls are shifted right of the icon
            ' again, so setting the text after the icon keeps the layout.
            If Me.mbMessageIcon = eMessageIcon.None Then
                pbIcon.Visible = False
            Else
                pbIcon.Visible = True
                lblMessage.Left = pbIcon.Left + pbIcon.Width + 5
                txtMessage.Left = pbIcon.Left + pbIcon.Width + 5
            End If
        End Set
    End Property
    Public Property mbWidth() As Integer
        Get
            Return Me.Width
        End Get
        Set(ByVal Value As Integer)
            Me.Width = Value
        End Set
    End Property
    Public Property mbHeight() As Integer
        Get
            Return Me.Height
        End Get
        Set(ByVal Value As Integer)
            Me.Height = Value
        End Set
    End Property
    ''' <summary>
    ''' Restores the default size and clears the label, caption and image, but leaves messageIconID,
    ''' the text box and the buttons as they were.
    ''' </summary>
    Public Sub mbReset()
        Me.Width = 200
        Me.Height = 120
        lblMessage.Text = ""
        Text = ""
        pbIcon.Image = Nothing
        pbIcon.Visible = False
    End Sub


    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        ' Copies the accept button's stored result to the form, so the ShowDialog caller receives
        ' the value passed as rsltAccept.
        Me.DialogResult = Me.mbAcceptValue
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Returns the cancel result, which defaults to Cancel unless the constructor was given
        ' another value.
        Me.DialogResult = Me.mbCancelValue
        Me.Close()
    End Sub

    Private Sub frmMessageBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The beep sounds each time the form loads, before it is first shown.
        If systemBeep Then
            Beep()
        End If
    End Sub
End Class
