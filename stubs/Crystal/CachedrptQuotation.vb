' Stand-in for Crystal Reports' cached report class of rptQuotation (the report engine is not rebuilt here,
' see design.md): a plain component so that frmMain's designer builds.
Public Class CachedrptQuotation
    Inherits System.ComponentModel.Component
End Class
