Option Explicit On 
Option Strict On

Imports BCOM = Bentley.Interop.MicroStationDGN
Imports TypicalSection.modCommon
Imports TypicalSection.frmAbout
Imports System.Windows.Forms

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region
End Class
