Imports System.Data.SqlClient
Imports DataDynamics.ActiveReports.Document
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Viewer
Imports DataDynamics.ActiveReports.Export.Pdf
Imports System.Drawing.Printing

Partial Public Class F_Home
    Inherits System.Windows.Forms.Form

End Class
