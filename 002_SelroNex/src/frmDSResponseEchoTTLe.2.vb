Imports TBBTDataStructures.DataStructures
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports NationalInstruments
Imports System.Drawing.Printing

Partial Public Class frmDSResponseEchoTTLe
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
