' Holds the MDI parent form's references to its child forms, one field per form, each declared
' WithEvents so that Handles clauses in this partial class can attach to the events those forms
' raise.
Partial Friend Class MDIform
    Inherits Form

    Friend WithEvents frmAdminSetup As AdminSetupForm
    Friend WithEvents frmAdminTandemSeries As AdminTandemForm
    Friend WithEvents frmAnalyseHandicaps As AnalyseHandicapsSummaryForm
    Friend WithEvents frmAnalyseTurnouts As AnalyseTurnoutForm
    Friend WithEvents frmCRSSeriesForm As CRS_SeriesForm
    Friend WithEvents frmROChooseRaces As ROChooseRacesForm
    Friend WithEvents frmROReview As ResultsofRaceForm
    Friend WithEvents frmUploadSailRacer As SR_UploadForm2
    Friend WithEvents frmWeb_MakeWebSite As Web_MakeSiteForm
End Class
