Partial Public Class AR_SI004
    Inherits GrapeCity.ActiveReports.SectionReport

End Class
