''' <summary>
''' Lets the user pick series from every class after filtering them by the constructor's flags. The
''' constructor records the flags and the preselection, the Load handler fills SelectSeriesControl1
''' and counts what it added, Shown warns when nothing was added, and the caller reads
''' SelectedSeries from the control afterwards.
''' </summary>
Public Class SelectSeriesDialogue
    Friend HelpKeyword As String = "Select series"
    Private ReadOnly booIncludeTandem As Boolean
    Private ReadOnly booIncludeDH As Boolean
    Private ReadOnly booIncludeLevel As Boolean
    Private ReadOnly booIncludeNHC As Boolean
    Private ReadOnly booLimitToOneSeries As Boolean
    ''' <summary>
    ''' Counts the series added during Load, so it stays zero until the form has loaded.
    ''' </summary>
    Private iNumberOfSeriesAvailable As Integer
    Private ReadOnly preSelectedSeries As List(Of BL.HRRDB.tblSeriesRow)


    Public Sub New(ByVal includeTandem As Boolean, ByVal includeLevel As Boolean, ByVal thisTitle As String, _
                   ByVal thesePreselectedSeries As List(Of BL.HRRDB.tblSeriesRow), _
                   ByVal limitToOneSeries As Boolean, ByVal includeNHC As Boolean, ByVal includeDH As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        booIncludeTandem = includeTandem
        booIncludeLevel = includeLevel
        booLimitToOneSeries = limitToOneSeries
        booIncludeNHC = includeNHC
        booIncludeDH = includeDH
        iNumberOfSeriesAvailable = 0
        ' The one-series limit is passed to the control before Load adds any series.
        SelectSeriesControl1.limitToOneSeries = booLimitToOneSeries

        If String.IsNullOrEmpty(thisTitle) Then
            Me.Text = "Select series"
        Else
            Me.Text = thisTitle
        End If

        ' A null preselection becomes an empty list, so the Contains check in Load needs no null
        ' test.
        If thesePreselectedSeries Is Nothing Then
            preSelectedSeries = New List(Of BL.HRRDB.tblSeriesRow)
        Else
            preSelectedSeries = thesePreselectedSeries
        End If

    End Sub

    ''' <summary>
    ''' The number of series available for selection in this dialogue box
    ''' </summary>
    Friend ReadOnly Property NumberOfSeriesAvailable() As Integer
        Get
            Return iNumberOfSeriesAvailable
        End Get
    End Property

    Friend ReadOnly Property SelectedSeries() As List(Of BL.HRRDB.tblSeriesRow)
        Get
            Return SelectSeriesControl1.selectedSeries
        End Get
    End Property

    Private Sub SelectClassAndSeriesDialogue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each c As BL.HRRDB.tblClassesRow In MyState.MyHRRDB.tblClasses.GetClasses(False)
            ' A class is skipped if it is level, NHC or DH and the matching flag is False. A
            ' series in a kept class is then skipped if it is tandem and includeTandem is False.
            ' For example, with every flag False, only the non-tandem series of classes that are
            ' not level, NHC or DH are added.
            If booIncludeLevel OrElse (Not c.IsLevel) Then
                If booIncludeNHC OrElse Not c.IsNHC Then
                    If booIncludeDH OrElse c.HcapType_Typed <> BL.RENDALORBase.HcapTypes.DH Then
                        For Each aseriesRow As BL.HRRDB.tblSeriesRow In c.GetSeriesList()
                            If booIncludeTandem OrElse Not aseriesRow.IsTandem Then
                                ' A series is added already ticked when the preselected list
                                ' contains that row.
                                SelectSeriesControl1.AddSeries(aseriesRow, preSelectedSeries.Contains(aseriesRow))
                                iNumberOfSeriesAvailable += 1
                            End If
                        Next
                    End If
                End If
            End If
        Next
        SelectSeriesControl1.ExpandAll()
        HelpProvider1.SetHelpKeyword(Me, HelpKeyword)

    End Sub

    Private Sub SelectSeriesDialogue_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown runs after Load, so the count is final here. The dialogue stays open after the
        ' warning.
        If NumberOfSeriesAvailable < 1 Then
            MessageBox.Show("There are no series available.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

End Class
