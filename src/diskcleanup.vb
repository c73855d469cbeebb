' Declares the diskcleanup form's designer controls, its disposal logic, and the state fields each
' form instance keeps. The controls are declared WithEvents, so handlers elsewhere in the class
' can attach to their events through Handles clauses.
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports System.Collections
Imports System.ComponentModel
Imports System
Imports System.Threading
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports Microsoft.Win32
Imports DevExpress.Utils
Imports DevExpress

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class diskcleanup
	Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only on an explicit Dispose, not during
        ' finalization, and a form that never created the container is skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both paths, so the base form always frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LoadingGif As System.Windows.Forms.PictureBox
    Friend WithEvents Gif_LoadTimer As System.Windows.Forms.Timer
    Friend WithEvents lbl_progress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents defrag_progress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents btn_register1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn_register2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn_register3 As DevExpress.XtraEditors.SimpleButton

    Private trialover As Boolean
    Dim InstalledDate As Integer
    Public OneClick As Boolean
    Public RefreshGif As Integer
    ''' <summary>
    ''' Shared, so this field and the next hold one value across every diskcleanup instance.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As diskcleanup
    Private Shared m_InitializingDefInstance As Boolean
#Region "Code"

    Private SCANFS As Boolean

    Private DriverootPathName As String
    ''' <summary>
    ''' Long rather than Integer, so positions above 2,147,483,647 still fit.
    ''' </summary>
    Private DriveCurrentClusterPOS As Long
    Private DriveCurrentBytePOS As Long
    Public CurrentDriveRow As Integer
    Public OldDriveRow As Integer
    Public NeedtoWait As Boolean
#End Region
End Class
