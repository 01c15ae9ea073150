' Adds a public entry point that shows this form and then runs a customer search on the given
' phone number, plus one shared string field.
Option Explicit On
Option Strict On
Imports System.Net.Mail
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.DirectoryServices
Imports ZENNENO.Module_dgv_보류리스트
Namespace ZENNENO
Partial Public Class frm_41_퀵심부름_2023
    Inherits System.Windows.Forms.Form

    Friend WithEvents CountLabel2 As System.Windows.Forms.Label

    Public Sub 고객관리_시작(ByVal s_고객전화 As String)
        ' Show runs before CID_고객검색, so the form is already displayed when the search starts.
        Me.Show()
        CID_고객검색(s_고객전화)
    End Sub

    ''' <summary>
    ''' Shared, so every instance of the form reads and writes this same value.
    ''' </summary>
    Friend Shared sPolygonXmlStore As String = ""
End Class
End Namespace
