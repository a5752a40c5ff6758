' Holds a designer-generated Windows form's version and title constants, receive-string state, a
' WROOM02 instance, a TCP listener, a loop flag and its buttons, labels and text boxes.
Imports System.IO.Ports
Imports System.Net.Sockets

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Const VerString As String = "Ver 0.01"
    Private Const FormString As String = "ＡＴコマンドツール"

    ''' <summary>
    ''' Starts as Nothing, not an empty string, until assigned.
    ''' </summary>
    Private recvStr As String
    ''' <summary>
    ''' Both positions start at zero.
    ''' </summary>
    Private recvPos As Integer
    Private inPos As Integer

    ''' <summary>
    ''' Nothing until an instance is assigned.
    ''' </summary>
    Private wr2 As WROOM02

    ' TCP/IP通信用
    Dim listener As TcpListener

    Private LoopFlag As Boolean

    ' 動作中のモード

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button85 As Button
    Friend WithEvents Button84 As Button
    Friend WithEvents Label58 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label60 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Button87 As Button
    Friend WithEvents Button88 As Button

End Class
