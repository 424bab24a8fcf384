' Holds the designer-managed half of a Windows Forms window: the control fields, the constructor
' and the disposal override. Each control is held in a WithEvents field so that methods with
' Handles clauses can bind to its events. A registry key and a path string are kept at form level,
' so any method of the class can share them between calls.
Imports System.IO
Imports Microsoft.Win32
Imports System.Security.AccessControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field is Nothing until
    ''' it creates and assigns the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed even if disposing the
        ' component container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed objects are
            ' left alone. The container is Nothing when nothing was ever added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves its Handles-bound
    ''' handlers to that control.
    ''' </summary>
    Friend WithEvents bratatix As System.Windows.Forms.LinkLabel
    Friend WithEvents FIXHTTP As System.Windows.Forms.Button
    Friend WithEvents FIXWhite As System.Windows.Forms.Button
    Friend WithEvents FIXFont As System.Windows.Forms.Button
    Friend WithEvents FIXRUN As System.Windows.Forms.Button
    Friend WithEvents FIXIE As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents About As System.Windows.Forms.LinkLabel
    Friend WithEvents Repair As System.Windows.Forms.LinkLabel
    Friend WithEvents Security As System.Windows.Forms.LinkLabel
    Friend WithEvents Restrictions As System.Windows.Forms.LinkLabel
    Friend WithEvents TweakIE As System.Windows.Forms.LinkLabel
    Friend WithEvents CleanFiles As System.Windows.Forms.LinkLabel
    Friend WithEvents Welcome As System.Windows.Forms.LinkLabel
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents BrowsingOptions As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents advReset As System.Windows.Forms.Button
    Friend WithEvents advApply As System.Windows.Forms.Button
    Friend WithEvents Browse As System.Windows.Forms.Button
    Friend WithEvents DownDir As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Title As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents sec3 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' A Dim at class level is Private, so this key is visible only inside this class.
    ''' </summary>
    Dim regkey As RegistryKey
    Dim path As String
End Class
