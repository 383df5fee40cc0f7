''' <summary>
''' A user control that pairs a caption text box with an entry text box, forwarding Caption,
''' RENDALORText, MaxLength and MultiLine to those inner boxes. Both constructors call
''' InitializeComponent before touching txtCaption or txtText, which exist only afterwards. They
''' then apply the defaults of a 50-character, single-line entry.
''' </summary>
Public Class RENDALORCaptionedTextBox_Top

#Region "Constructors"

    Public Sub New()
        InitializeComponent()

        txtCaption.Text = String.Empty
        MaxLength = 50
        MultiLine = False
    End Sub

    ''' <summary>
    ''' The Caption argument goes straight into the box's Text, so null bypasses the empty-string
    ''' handling in the Caption setter.
    ''' </summary>
    Public Sub New(ByVal Caption As String)

        InitializeComponent()

        txtCaption.Text = Caption

        MaxLength = 50
        MultiLine = False
    End Sub
#End Region

#Region "Properties"

    Public Property Caption() As String
        Get
            Return txtCaption.Text
        End Get
        Set(ByVal value As String)
            ' Null and empty input both leave the caption box empty.
            If String.IsNullOrEmpty(value) Then
                txtCaption.Text = String.Empty
            Else
                txtCaption.Text = value
            End If
        End Set
    End Property

    Public Property RENDALORText() As String
        Get
            Return txtText.Text
        End Get
        Set(ByVal value As String)
            ' Same null-to-empty handling as Caption, applied to the entry box.
            If String.IsNullOrEmpty(value) Then
                txtText.Text = String.Empty
            Else
                txtText.Text = value
            End If
        End Set
    End Property

    Public Property MaxLength() As Integer
        Get
            Return txtText.MaxLength
        End Get
        Set(ByVal value As Integer)
            ' Limits only typed input; text assigned through RENDALORText is not cut to this
            ' length.
            txtText.MaxLength = value
        End Set
    End Property


    Public Property MultiLine() As Boolean
        Get
            Return txtText.Multiline
        End Get
        Set(ByVal value As Boolean)
            txtText.Multiline = value
        End Set
    End Property

#End Region


End Class
