Imports System.Xml.Serialization
Imports System.Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm顧客抽出一覧_定義
    Inherits System.Windows.Forms.Form

    Public gblnRead_only As Boolean
    Public gblnSetFlag As Boolean

    ''' <summary>
    ''' The upper bound is 24, so the array has 25 slots, indexed 0 to 24. All the key-number
    ''' constants below (1 to 12) fall inside it, and slot 0 is never named by a constant.
    ''' </summary>
    Dim Fkey(24) As Boolean

    ''' <summary>
    ''' These hold key numbers 1, 3, 8, 9, 10 and 12. Numbers in between have no constant, so adding
    ''' an action means adding a constant here as well as handling its slot in Fkey.
    ''' </summary>
    Private Const C_F戻る As Integer = 1
    Private Const C_F中止 As Integer = 3
    Private Const C_F初期化 As Integer = 10
    Private Const C_F読込 As Integer = 8
    Private Const C_F書出 As Integer = 9

    ''' <summary>
    ''' This stays Nothing until it is assigned or ReDim'd. Reading its Length or an element before
    ''' then throws NullReferenceException.
    ''' </summary>
    Dim mstrdata() As String

    ''' <summary>
    ''' This starts with a backslash and carries no drive or folder, so it is a path fragment. The
    ''' full file path is kept separately in mstrXmlcsv定義_File.
    ''' </summary>
    Public mstrcsv定義_File As String = "\INI\顧客抽出一覧_顧客CSV定義.xml"
    ''' <summary>
    ''' This is not set by any code in this class. It stays Nothing until another part assigns it.
    ''' </summary>
    Public mstrXmlcsv定義_File As String
    ''' <summary>
    ''' This field initializer runs when the form is constructed, before InitializeComponent. On
    ''' .NET Framework the Shift_JIS encoding is available without registering a provider.
    ''' </summary>
    Public Shift_JIS As Encoding = Encoding.GetEncoding("Shift_JIS")
    ''' <summary>
    ''' Building the serializer inspects XmlData when the form is created. If XmlData cannot be
    ''' serialized, the form constructor throws. The XmlSerializer(Type) overload reuses its
    ''' generated assembly, so creating one per form instance does not pile up assemblies.
    ''' </summary>
    Public serializer As New XmlSerializer(GetType(XmlData))

    ''' <summary>
    ''' InitializeComponent must run first. Every Txt and lbl field below is Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed if releasing components
        ' throws.
        Try
            ' When disposing is False, the call comes from the finalizer and managed objects are
            ' left alone. components is Nothing when the designer added no container-owned
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

End Class
