' ReaderEntry is a plain holder for four string values (id, ip, checkip, type), created either
' empty or with all four at once. ToString joins them with commas in that fixed order.
Option Strict Off
Imports Newtonsoft.Json.Linq
Imports System.ServiceModel
Imports System.ServiceModel.Description
Public Class ReaderEntry
    Private idField As String
    Private ipField As String
    Private checkIpField As String
    Private typeField As String
    ''' <summary>
    ''' Joins the four values in the order id, ip, checkip, type, e.g. "a,b,c,d"; a Nothing value
    ''' becomes an empty segment.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return id & "," & ip & "," & checkip & "," & type
    End Function
    ''' <summary>
    ''' Starts all four values as "" so ToString yields ",,," instead of working on Nothing.
    ''' </summary>
    Public Sub New()
        id = ""
        ip = ""
        checkip = ""
        type = ""
    End Sub
    ''' <summary>
    ''' Writes the backing fields directly and accepts Nothing, unlike the parameterless
    ''' constructor, which sets every value to "".
    ''' </summary>
    Public Sub New(id As String, ip As String, checkIp As String, type As String)
        idField = id
        ipField = ip
        checkIpField = checkIp
        typeField = type
    End Sub
    Public Property id As String
        Get
            Return idField
        End Get
        Set(value As String)
            idField = value
        End Set
    End Property
    Public Property ip As String
        Get
            Return ipField
        End Get
        Set(value As String)
            ipField = value
        End Set
    End Property
    Public Property checkip As String
        Get
            Return checkIpField
        End Get
        Set(value As String)
            checkIpField = value
        End Set
    End Property
    Public Property type As String
        Get
            Return typeField
        End Get
        Set(value As String)
            typeField = value
        End Set
    End Property
End Class
