Imports System.IO.Path
Imports System.Security.Permissions
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports Microsoft.Win32
Imports System.Media

Partial Public Class Form1
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

End Class
