' Declares a designer-generated partial menu strip for the clinic screen, holding its menu items,
' a certificate control manager, an untyped host reference and four parameterless callbacks.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports ComPublic.Glossary
Imports ComBase
Imports System.Threading.Thread
Imports FarPoint.Win.Spread.Model
Imports System.ComponentModel
Imports melriLin.Enumerations
Imports System.Data.SqlTypes
Imports pelnodexControls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ClinicMenu
    Inherits System.Windows.Forms.MenuStrip

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declaring these items WithEvents lets handlers bind to them through Handles clauses.
    ''' </summary>
    Friend WithEvents tsmiTnote As ToolStripMenuItem
    Friend WithEvents tsmi지원_투석실 As ToolStripMenuItem
    Friend WithEvents tsmi기타_진료의뢰회송시범사업 As ToolStripMenuItem
    Friend WithEvents tsmi기타_진료의뢰회송시범사업_송신리스트 As ToolStripMenuItem

#Region "기초작업관련"
    ''' <summary>
    ''' Typed as Object, so any member use needs a cast or late binding.
    ''' </summary>
    Private main As Object

    Private _certificateControlManager As CertificateControlManager

#End Region

    ''' <summary>
    ''' Each callback stays Nothing until assigned, so it must be set before it is invoked.
    ''' </summary>
    Private Clear_IB As Action
    Private Clear_Sub As Action
    Private Clear_Data As Action
    Private patientMedicineGuide As Action

End Class
