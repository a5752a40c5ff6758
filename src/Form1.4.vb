' Defines the form's settings model: a mode enum, a Settings class holding serial-port, Wi-Fi,
' server and display values as string and numeric properties, a SettingsClass that adds two
' mixed-type lists for XML serialization, and a delegate signature for writing text to a control.
' Settings keeps each value in a private backing field reached through a public read/write
' property, so the values serialize. SettingsClass inherits all of those properties, so
' serializing it writes the full settings plus both lists. Defaults come from field initializers
' and the Settings constructor.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "setting"

    ''' <summary>
    ''' Members take the default underlying Integer values in order: MODE_INI is 0, MODE_OPEN is 1
    ''' and MODE_CLOSE is 2, so reordering them changes any stored or compared number.
    ''' </summary>
    Public Enum APP_MODE
        MODE_INI
        MODE_OPEN
        MODE_CLOSE
    End Enum

    Public Class Settings    ' The class must be public for serialization.

        ' Use properties or public field members
        ' because only these members are serialized.

        Private _text As String
        Private _number As Integer
        ''' <summary>
        ''' Width and Height have no initializer and the constructor does not set them, so they stay
        ''' 0 until assigned.
        ''' </summary>
        Private _width, _height As Long
        Private _textsize As Integer
        Private _timelength As Single
        ''' <summary>
        ''' Starting the string fields as empty strings means a reader gets "" rather than Nothing
        ''' before anything is assigned; _text is the one string not given a value here, and the
        ''' constructor sets it instead.
        ''' </summary>
        Private _portname As String = ""
        Private _baudrate As String = ""
        Private _databits As String = ""
        Private _paritybit As String = ""
        Private _stopbits As String = ""
        Private _handshake As String = ""
        Private _ssidname As String = ""
        Private _wifipass As String = ""

        ''' <summary>
        ''' This block of fields ending in 1 is a second, separate set of serial and connection
        ''' values alongside the unsuffixed ones; nothing here links the two sets.
        ''' </summary>
        Private _ssid1 As String = ""

        Private _passwd1 As String = ""
        Private _svr1 As String = ""
        Private _svrportno1 As String = ""

        Private _svrprot1 As String = ""
        Private _baudrate1 As String = ""
        Private _databits1 As String = ""
        Private _paritybit1 As String = ""
        Private _stopbits1 As String = ""
        Private _handshake1 As String = ""

        ''' <summary>
        ''' The XML serializer names elements after properties, so renaming BauRate1 or any other
        ''' property changes the saved format, and older files will no longer fill it.
        ''' </summary>
        Public Property BauRate1 As String
            Set(ByVal value As String)
                _baudrate1 = value
            End Set
            Get
                Return _baudrate1
            End Get
        End Property
        Public Property DataBits1 As String
            Set(ByVal value As String)
                _databits1 = value
            End Set
            Get
                Return _databits1
            End Get
        End Property
        Public Property ParityBits1 As String
            Set(ByVal value As String)
                _paritybit1 = value
            End Set
            Get
                Return _paritybit1
            End Get
        End Property
        Public Property StopBits1 As String
            Set(ByVal value As String)
                _stopbits1 = value
            End Set
            Get
                Return _stopbits1
            End Get
        End Property
        Public Property HandShake1 As String
            Set(ByVal value As String)
                _handshake1 = value
            End Set
            Get
                Return _handshake1
            End Get
        End Property

        Public Property SvrProt1 As String
            Set(ByVal value As String)
                _svrprot1 = value
            End Set
            Get
                Return _svrprot1
            End Get
        End Property
        Public Property SvrPortNo1 As String
            Set(ByVal value As String)
                _svrportno1 = value
            End Set
            Get
                Return _svrportno1
            End Get
        End Property
        Public Property Svr1 As String
            Set(ByVal value As String)
                _svr1 = value
            End Set
            Get
                Return _svr1
            End Get
        End Property
        Public Property Ssid1 As String
            Set(ByVal value As String)
                _ssid1 = value
            End Set
            Get
                Return _ssid1
            End Get
        End Property

        Public Property Pass1 As String
            Set(ByVal value As String)
                _passwd1 = value
            End Set
            Get
                Return _passwd1
            End Get
        End Property

        ''' <summary>
        ''' Backed by _textsize, which the constructor sets to 16.
        ''' </summary>
        Public Property tSize As Integer
            Set(ByVal value As Integer)
                _textsize = value
            End Set
            Get
                Return _textsize
            End Get
        End Property
        ''' <summary>
        ''' Backed by _timelength, which the constructor sets to 0.13.
        ''' </summary>
        Public Property tLength As Single
            Set(ByVal value As Single)
                _timelength = value
            End Set
            Get
                Return _timelength
            End Get
        End Property
        ''' <summary>
        ''' Defaults to "Text" from the constructor, not to an empty string like the other string
        ''' properties.
        ''' </summary>
        Public Property Text As String
            Set(ByVal value As String)
                _text = value
            End Set
            Get
                Return _text
            End Get
        End Property
        Public Property Number As Integer
            Set(ByVal value As Integer)
                _number = value
            End Set
            Get
                Return _number
            End Get
        End Property
        Public Property Width As Long
            Set(ByVal value As Long)
                _width = value
            End Set
            Get
                Return _width
            End Get
        End Property

        Public Property Height As Long
            Set(ByVal value As Long)
                _height = value
            End Set
            Get
                Return _height
            End Get
        End Property
        Public Property PortName As String
            Set(ByVal value As String)
                _portname = value
            End Set
            Get
                Return _portname
            End Get
        End Property

        Public Property BaudRate As String
            Set(ByVal value As String)
                _baudrate = value
            End Set
            Get
                Return _baudrate
            End Get
        End Property
        Public Property DataBits As String
            Set(ByVal value As String)
                _databits = value
            End Set
            Get
                Return _databits
            End Get
        End Property
        Public Property ParityBit As String
            Set(ByVal value As String)
                _paritybit = value
            End Set
            Get
                Return _paritybit
            End Get
        End Property
        Public Property StopBits As String
            Set(ByVal value As String)
                _stopbits = value
            End Set
            Get
                Return _stopbits
            End Get
        End Property
        Public Property HandShake As String
            Set(ByVal value As String)
                _handshake = value
            End Set
            Get
                Return _handshake
            End Get
        End Property
        Public Property SSID As String
            Set(ByVal value As String)
                _ssidname = value
            End Set
            Get
                Return _ssidname
            End Get
        End Property
        Public Property WIFIPass As String
            Set(ByVal value As String)
                _wifipass = value
            End Set
            Get
                Return _wifipass
            End Get
        End Property
        ''' <summary>
        ''' The serializer needs this public parameterless constructor. On deserialization it runs
        ''' first, then values found in the XML overwrite these fields, so these are the values kept
        ''' for any element missing from the file.
        ''' </summary>
        Public Sub New()
            _text = "Text"
            _number = 0
            _timelength = 0.13F
            _textsize = 16

        End Sub
    End Class

    ''' <summary>
    ''' Only public members serialize, so the two lists are public fields, and every inherited
    ''' Settings property is written alongside them.
    ''' </summary>
    Public Class SettingsClass
        Inherits Settings
        ''' <summary>
        ''' Listing two item types lets one ArrayList hold both Settings objects and strings; each
        ''' entry is written under its own element name, which is how the serializer tells the types
        ''' apart on read. An item of any other type cannot be serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItem(GetType(Settings))>
        <System.Xml.Serialization.XmlArrayItem(GetType(String))>
        Public Items_name As ArrayList

        <System.Xml.Serialization.XmlArrayItem(GetType(Settings))>
        <System.Xml.Serialization.XmlArrayItem(GetType(String))>
        Public Items_url As ArrayList

        ''' <summary>
        ''' The base Settings constructor still runs implicitly, so the defaults apply, but
        ''' Items_name and Items_url stay Nothing until a caller assigns lists.
        ''' </summary>
        Public Sub New()

        End Sub
    End Class

    ''' <summary>
    ''' The target is typed as Object, so a single delegate shape can serve any kind of control; a
    ''' method with this signature can be passed to Control.Invoke along with the target and the
    ''' text.
    ''' </summary>
    Delegate Sub DisplayTextDelegate(ByVal lbl As Object, ByVal strDisp As String)

#End Region

End Class
