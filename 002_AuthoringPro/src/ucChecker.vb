' Declares the designer-managed half of a Windows Forms user control that works with Word
' documents: its menu items, separators and toolbar buttons, plus the state its other code keeps
' between calls. The control fields are Friend WithEvents, so event handlers declared with Handles
' elsewhere in the class bind to them. Two Word documents are held in Shared fields, so every
' instance of the control sees the same references. Disposal releases the designer's component
' container before handing off to the base control.
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports WD_Common
Imports TF_Checker
Imports System.Windows.Forms
Imports Microsoft.Office.Interop.Word

Imports AP_Installation.clsAP_Enum

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucChecker
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base control is disposed even when releasing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; a Nothing container means no designer components were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses attach automatically; reassigning a field detaches
    ''' handlers from the old item and attaches them to the new one.
    ''' </summary>
    Friend WithEvents cmniDelComment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mniSelectedItemCount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmniSelectedItemCount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniAfterFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniAfterFind_OnlyFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniAfterFind_ShowSelectOperation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmniAfterFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmniAfterFind_OnlyFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmniAfterFind_ShowSelectOperation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnRestore As System.Windows.Forms.ToolStripButton
    Friend WithEvents mniRestore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmniRestore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniOperationType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniOpenLogToHTML As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniOpenLogToExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniSaveLogAliasUser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mniCheckCount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniLastCheckUser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniLastCheckDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniClearCheckCount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mniWork As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miWorkSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miWorkRestore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnCheck As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnFind As System.Windows.Forms.ToolStripButton
    Friend WithEvents mniNotInputExcludeReason As System.Windows.Forms.ToolStripMenuItem

    'チェックモジュールリスト

    'チェック開始方法(1:開始 2:再開 3:全チェック 4:選択チェック)
    Public CheckerStartType As Integer

    'ログ保存関連
    Public CheckLogSaveLocation As String
    ''' <summary>
    ''' Holds a TF_Checker enum choice for the log subfolder; an unset field takes the enum's zero
    ''' value.
    ''' </summary>
    Public CheckLogSaveSubFolder As TF_Checker_SaveLogSubFolderType

#Region " DLL宣言 "

    'Win32APIの宣言
    Private Declare Function SetForegroundWindow Lib "user32.dll" Alias "SetForegroundWindow" (ByVal hWnd As IntPtr) As Boolean

#End Region

    ''' <summary>
    ''' Shared fields belong to the class, not an instance, so assigning either document from one
    ''' control changes it for all instances.
    ''' </summary>
    Public Shared wdTemplateDoc As Microsoft.Office.Interop.Word.Document
    Public Shared CheckingDocument As Microsoft.Office.Interop.Word.Document

#Region " Privates "

    Private Status As Integer
    Private Cancel As Boolean

    Private Const ExcludeCounter As Integer = 3
    Private Const TotalCounter As Integer = 4
    Private Const ConvertCounter As Integer = 5

    ''' <summary>
    ''' Starts as Nothing; it must be created before any item is added or enumerated, or a
    ''' NullReferenceException follows.
    ''' </summary>
    Private ExecuteChecker As List(Of iChecker)

#End Region


#Region " Public Variables "

    Public AP_Author As String

    Private SaveLogFileName As String

    ''' <summary>
    ''' Unassigned Date fields hold Date.MinValue, so code reading this before it is set sees that
    ''' value rather than an error.
    ''' </summary>
    Private CountedCheckStartTime As Date

#End Region

End Class
