''' <summary>
''' A user control that pairs a caption text box with an entry text box laid out in tlpMain,
''' forwarding its properties to those inner boxes. Both constructors call InitializeComponent
''' first, because the child controls exist only afterwards. They then apply the defaults of a
''' 50-character, single-line entry. PercentageCaption reads and writes the width of tlpMain's first
''' column. That width counts as a percentage only while the column's SizeType is Percent.
''' </summary>
Public Class RENDALORCaptionedTextBox_Left

#Region "Constructors"
    Public Sub New()
        InitializeComponent()

        txtCaption.Text = String.Empty
        MaxLength = 50
        MultiLine = False
    End Sub

    ''' <summary>
    ''' A null Caption is passed straight to the caption box's Text, unlike the Caption property
    ''' setter.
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

    Public Property PercentageCaption() As Single
        Get
            Return tlpMain.ColumnStyles(0).Width
        End Get
        Set(ByVal value As Single)
            ' Setting the width on the existing ColumnStyle object changes the live layout of
            ' tlpMain.
            tlpMain.ColumnStyles(0).Width = value
        End Set
    End Property

    Public Property MaxLength() As Integer
        Get
            Return txtText.MaxLength
        End Get
        Set(ByVal value As Integer)
            ' Limits only what the user can type; text assigned through RENDALORText is not cut to
            ' this length.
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
