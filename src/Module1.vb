Imports RichTextBoxPrintCtrl
Imports System.Xml.Serialization
Module Module1
    ''' <summary>
    ''' Number 0 is docomo, 1 is au. FileConfg holds the Settings class that AppSettings below is, not this structure.
    ''' </summary>
    Public Structure Settings
        Public Number As Integer

    End Structure

    Public strfile As String = "C:\Keitaimailkousin_ver1.1.txt"
    Public strpass As String = "YOUR_PASSWORD"
    Public AppSettings As New Global.携帯メール交信記録.Settings()
    Public dt2 As DateTime
    Public FileConfg As String
    Public flagpw As Boolean


End Module
