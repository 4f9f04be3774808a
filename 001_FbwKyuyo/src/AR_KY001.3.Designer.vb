Partial Public Class AR_KY001
    Inherits GrapeCity.ActiveReports.SectionReport

End Class
