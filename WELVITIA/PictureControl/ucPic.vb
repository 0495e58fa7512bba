' A user control that shows one picture and re-raises mouse events from its inner picture box,
' with the control itself as sender, so a parent handles every picture the same way. It also holds
' a small size, a large size and a guide number. The constructor that takes a clsERGImage copies
' all of these from it.
Namespace PictureControl
    Partial Public Class ucPic

        Public Event PictureDoubleClick(sender As Object, e As MouseEventArgs)


        Public Event PictureLeftClick(sender As Object, e As EventArgs)
        Public Event PictureRightClick(sender As Object, e As EventArgs)
        Public Event PictureMouseHover(sender As Object, e As EventArgs)


        ''' <summary>
        ''' These start at New Size (0, 0) under the parameterless constructor and stay so until
        ''' Small or Large is set.
        ''' </summary>
        Private smallSize As New Size

        Private largeSize As New Size
        Private m_guidenumber As Integer

        Public Sub New()
            InitializeComponent()

        End Sub
        ''' <summary>
        ''' The control is sized to the small size here; this is the only place in the class that
        ''' changes the control's own Size.
        ''' </summary>
        Public Sub New(ByVal ERGImage As clsERGImage)
            InitializeComponent()
            m_guidenumber = ERGImage.ERGGuideNumber
            smallSize = ERGImage.ERGSmall
            largeSize = ERGImage.ERGLarge
            Me.Size = smallSize
            picOne.Image = ERGImage.ERGImage

        End Sub

        Public Property Picture() As Image
            Get
                Return picOne.Image
            End Get
            Set(ByVal Value As Image)
                picOne.Image = Value
            End Set
        End Property

        ''' <summary>
        ''' Setting Large or Small only stores the value and does not resize the control.
        ''' </summary>
        Public Property Large() As Size
            Get
                Return largeSize
            End Get
            Set(ByVal Value As Size)
                largeSize = Value
            End Set
        End Property
        Public Property Small() As Size
            Get
                Return smallSize
            End Get
            Set(ByVal Value As Size)
                smallSize = Value
            End Set
        End Property
        Public Property GuideNumber() As Integer
            Get
                Return m_guidenumber
            End Get
            Set(ByVal Value As Integer)
                m_guidenumber = Value
            End Set
        End Property

        ''' <summary>
        ''' Passing Me instead of sender gives subscribers the ucPic, with its GuideNumber, rather
        ''' than the inner picOne.
        ''' </summary>
        Private Sub picOne_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles picOne.MouseDoubleClick
            RaiseEvent PictureDoubleClick(Me, e)
        End Sub

        ''' <summary>
        ''' This fires on button press, not on release, and any button other than left or right
        ''' raises nothing. The MouseEventArgs is passed as EventArgs, so handlers must cast to read
        ''' the position.
        ''' </summary>
        Private Sub picOne_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles picOne.MouseDown
            Select Case e.Button
                Case Windows.Forms.MouseButtons.Left
                    RaiseEvent PictureLeftClick(Me, e)
                Case Windows.Forms.MouseButtons.Right
                    RaiseEvent PictureRightClick(Me, e)
            End Select

        End Sub

        Private Sub picOne_MouseHover(sender As Object, e As System.EventArgs) Handles picOne.MouseHover
            RaiseEvent PictureMouseHover(Me, e)
        End Sub

    End Class

End Namespace
