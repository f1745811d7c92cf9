' Declares a Windows Forms dialog's controls and its OLE DB data objects (connection, four
' commands, an adapter and a typed dataset), along with two integer fields and a Boolean flag. The
' constructor runs InitializeComponent, and Dispose releases the component container before
' handing off to the base form.
Imports System.Data.OleDb
Imports System.ComponentModel

Partial Public Class Form108
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts at zero, the default for an Integer field.
    ''' </summary>
    Private kaitou_err As Integer
    Private mail_err As Integer

    'Required by the Windows Form Designer
    Private components As IContainer

    ''' <summary>
    ''' Declared WithEvents, so any method in this class can handle these controls' events with a
    ''' Handles clause.
    ''' </summary>
    Friend WithEvents Button10 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents CheckBox80 As CheckBox
    Friend WithEvents GroupBox18 As GroupBox
    Friend WithEvents ComboBox180 As ComboBox
    Friend WithEvents Label152 As Label
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents Label48 As Label
    Friend WithEvents ComboBox32 As ComboBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Label49 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label204 As Label
    Friend WithEvents CheckBox56 As CheckBox
    Friend WithEvents Label238 As Label
    Friend WithEvents GroupBox17 As GroupBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents GroupBox20 As GroupBox
    Friend WithEvents Label74 As Label
    Friend WithEvents CheckBox24 As CheckBox
    Friend WithEvents GroupBox21 As GroupBox
    Friend WithEvents CheckBox23 As CheckBox
    Friend WithEvents Label75 As Label
    Friend WithEvents Button11 As Button
    Friend WithEvents GroupBox74 As GroupBox
    Friend WithEvents ComboBox105 As ComboBox
    Friend WithEvents Label236 As Label
    Friend WithEvents Label234 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents Label8 As Label
    ''' <summary>
    ''' The data objects are also WithEvents fields, so their events can be handled the same way.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand1 As OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As OleDbCommand
    Friend WithEvents OleDbConnection1 As OleDbConnection
    Friend WithEvents 共通Adapter1 As OleDbDataAdapter
    Friend WithEvents Kyoutsu_DataSet As DataSet5

    ''' <summary>
    ''' The explicit False matches the Boolean default.
    ''' </summary>
    Private nonNumberEntered As Boolean = False

    ''' <summary>
    ''' The fields above stay Nothing until assigned, so InitializeComponent must run before any of
    ''' them is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form is overriding dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, and components may be Nothing if no
        ' container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
