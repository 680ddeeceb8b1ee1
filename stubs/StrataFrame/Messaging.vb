' Stand-in for the StrataFrame framework's messaging, not the framework itself: a modal message
' box built from a MessageItem, and the values that describe it.
Namespace MicroFour.StrataFrame.Messaging

    Public Enum MessagingIcon
        Information
        Critical
        Clock
    End Enum

    Public Enum MessagingSounds
        OK
        Critical
    End Enum

    Public Enum MessageFunction
        OK
    End Enum

    Public Enum MessagingCardinalPosition
        Center
    End Enum

    Public Class MessageItem
        Public Property Title As String
        Public Property Text As String
        Public Property MessageIcon As MessagingIcon
        Public Property MessageSound As MessagingSounds
        Public Property MessageFunctionality As MessageFunction
    End Class

    ''' <summary>A modal box with the item's title, text, icon and buttons.</summary>
    Public Class MessageForm
        Inherits Form

        Private Sub New(ByVal item As MessageItem)
            Me.Text = item.Title
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterParent
            Me.MinimizeBox = False
            Me.MaximizeBox = False
            Me.ShowInTaskbar = False
            Me.AutoSize = True
            Me.AutoSizeMode = AutoSizeMode.GrowAndShrink
            Me.Padding = New Padding(12)

            Dim icon As Icon = If(item.MessageIcon = MessagingIcon.Critical, SystemIcons.Error, SystemIcons.Information)
            Dim picture As New PictureBox With {.Image = icon.ToBitmap(), .Size = icon.Size, .Location = New Point(12, 12)}
            Dim label As New Label With {.Text = item.Text, .AutoSize = True, .MaximumSize = New Size(480, 0),
                                         .Location = New Point(picture.Right + 12, 12)}
            Dim buttons As New FlowLayoutPanel With {.FlowDirection = FlowDirection.RightToLeft, .AutoSize = True,
                                                     .Location = New Point(label.Left, Math.Max(picture.Bottom, label.Top + label.PreferredHeight) + 12)}
            Select Case item.MessageFunctionality
                Case MessageFunction.OK
                    Dim ok As New System.Windows.Forms.Button With {.Text = "OK", .DialogResult = DialogResult.OK}
                    buttons.Controls.Add(ok)
                    Me.AcceptButton = ok
                    Me.CancelButton = ok
            End Select
            Me.Controls.AddRange(New Control() {picture, label, buttons})
        End Sub

        Public Shared Function ShowMessage(ByVal item As MessageItem) As DialogResult
            Using box As New MessageForm(item)
                Return box.ShowDialog()
            End Using
        End Function

    End Class

    ''' <summary>
    ''' A small window that tells the user what is going on. It repaints as soon as its message
    ''' changes, so it stays current while the UI thread is busy.
    ''' </summary>
    Public Class WaitWindow
        Inherits Component

        Private _Window As Form
        Private _TitleLabel As Label
        Private _MessageLabel As Label
        Private _Message As String = ""
        Private _Title As String = ""

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property AutoSizeForm As Boolean
        Public Property DisplayTitle As Boolean
        Public Property ShowInScreen As Boolean
        Public Property SynchronizingObject As ISynchronizeInvoke
        Public Property TitleFont As Font = SystemFonts.CaptionFont
        Public Property MessageFont As Font = SystemFonts.MessageBoxFont
        Public Property WaitWindowLocation As MessagingCardinalPosition

        Public Property Title As String
            Get
                Return _Title
            End Get
            Set(ByVal value As String)
                _Title = value
                UpdateWindow()
            End Set
        End Property

        Public Property Message As String
            Get
                Return _Message
            End Get
            Set(ByVal value As String)
                _Message = value
                UpdateWindow()
            End Set
        End Property

        Public Sub ShowWaitWindow()
            If _Window Is Nothing Then
                _Window = New Form With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .ControlBox = False,
                                         .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual,
                                         .Size = New Size(300, 120)}
                _TitleLabel = New Label With {.AutoSize = True, .Location = New Point(12, 12)}
                _MessageLabel = New Label With {.AutoSize = True}
                _Window.Controls.AddRange(New Control() {_TitleLabel, _MessageLabel})
            End If
            UpdateWindow()
            _Window.Show(TryCast(SynchronizingObject, IWin32Window))
            UpdateWindow()
        End Sub

        Public Sub HideWaitWindow()
            If _Window IsNot Nothing Then _Window.Hide()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _Window IsNot Nothing Then _Window.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Private Sub UpdateWindow()
            If _Window Is Nothing Then Return
            _TitleLabel.Font = TitleFont
            _TitleLabel.Text = _Title
            _TitleLabel.Visible = DisplayTitle
            _MessageLabel.Font = MessageFont
            _MessageLabel.Text = _Message
            _MessageLabel.Location = New Point(12, If(DisplayTitle, _TitleLabel.Bottom + 8, 12))
            If AutoSizeForm Then
                Dim width As Integer = Math.Max(_TitleLabel.PreferredWidth, _MessageLabel.PreferredWidth)
                _Window.ClientSize = New Size(width + 24, _MessageLabel.Top + _MessageLabel.PreferredHeight + 12)
            End If
            Dim owner As Control = TryCast(SynchronizingObject, Control)
            If WaitWindowLocation = MessagingCardinalPosition.Center AndAlso owner IsNot Nothing Then
                Dim bounds As Rectangle = owner.RectangleToScreen(owner.ClientRectangle)
                _Window.Location = New Point(bounds.Left + (bounds.Width - _Window.Width) \ 2,
                                             bounds.Top + (bounds.Height - _Window.Height) \ 2)
            End If
            If _Window.Visible Then _Window.Refresh()
        End Sub

    End Class

End Namespace
