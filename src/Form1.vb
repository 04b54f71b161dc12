' Declares the fields and controls of a designer-generated Windows form, including the status
' text, a dataset slot and a native Sleep import used for timed pauses. Because the class is
' Partial, its layout and event handlers can sit in other declarations of Form1.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A class-level Dim is Private. WelcomeText is the status bar's text after every job;
    ''' UpdateLink is where the latest version is downloaded from.
    ''' </summary>
    Dim WelcomeText As String = "Welcome to AlviVex by toolwright"
    Dim UpdateLink As String = "http://www.sellevik.com/BBHTool/AlviVex.zip"
    ''' <summary>
    ''' Stays Nothing until some code assigns it, so anything reading its tables must assign it
    ''' first.
    ''' </summary>
    Private m_DataSet As DataSet
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Imports kernel32's Sleep, which blocks the calling thread for dwMilliseconds. If it is
    ''' called on the UI thread, the form stops repainting and responding for that whole time.
    ''' </summary>
    <DllImport("kernel32", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, ExactSpelling:=True, SetLastError:=True)> _
    Private Shared Sub Sleep(ByVal dwMilliseconds As Integer)
    End Sub 'Sleep
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets handlers attach to these check boxes through Handles clauses.
    ''' </summary>
    Friend WithEvents sellevik As System.Windows.Forms.CheckBox
    Friend WithEvents oblevio As System.Windows.Forms.CheckBox
    Friend WithEvents pelviria As System.Windows.Forms.CheckBox
    Friend WithEvents Fenribex_Com As System.Windows.Forms.CheckBox
    Friend WithEvents LoadAllSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAllSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreJava As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BeforeFiles As System.Windows.Forms.TextBox
    Friend WithEvents AfterFiles As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label

#End Region

End Class
