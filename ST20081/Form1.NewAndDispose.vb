' Holds Form1's shared working fields, builds the form's controls in the constructor, and releases
' the designer's component container on disposal.
Imports System.Xml
Imports Microsoft.Win32
Imports System
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Data.SQLite
Imports ST2008_1.SimplyTrack
Imports ST2008_1.Inv_FP

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Dim tb As New TextBox
    Dim lb As New Label

    Dim binfo As New OFX.Broker_info_type
    Dim ds_sym As New DataSet

    Dim filename As String = ""

    Dim myDocumentsFolder As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
    Dim tradesFileName As String = "\trades.xml"
    ''' <summary>
    ''' Field initializers run in declaration order, so myDocumentsFolder is already set here; the
    ''' leading backslash in tradesFileName supplies the path separator.
    ''' </summary>
    Public tradesFile As String = myDocumentsFolder & tradesFileName

    Dim curr_splits As New List(Of SimplyTrack.cDownloadYahooData.split)

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing, and it is disposed only when disposing is true.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's disposal runs last, after the component container.
        MyBase.Dispose(disposing)
    End Sub

End Class
