Option Strict Off
Option Explicit On

Partial Public Class CRSTempTables

    Partial Public Class tblCombinedSeriesRow

        ''' <summary>
        ''' The SeriesStatus column holds a RENDALORBase.CRSSeriesStatus value.
        ''' </summary>
        Public Property SeriesStatus_Typed() As RENDALORBase.CRSSeriesStatus
            Get
                ' CType turns the stored column value into the enum without checking that it names
                ' a defined member.
                Return CType(Me.SeriesStatus, RENDALORBase.CRSSeriesStatus)
            End Get
            Set(ByVal value As RENDALORBase.CRSSeriesStatus)
                ' Option Strict Off lets the enum be assigned to the column directly, stored as
                ' its number.
                Me.SeriesStatus = value
            End Set
        End Property

    End Class

End Class
