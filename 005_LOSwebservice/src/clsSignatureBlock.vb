' Serializable data-contract container that pairs one data string with four signature strings, all
' set directly through public fields.
Imports System.Runtime.Serialization

<Serializable(), DataContract()>
Public Class clsSignatureBlock
    <DataMember()> Public data As String
    <DataMember()> Public signatureRef1 As String
    <DataMember()> Public signatureRef2 As String
    <DataMember()> Public signatureGoffA As String
    <DataMember()> Public signatureGoffB As String

    Public Sub New()

    End Sub

End Class
