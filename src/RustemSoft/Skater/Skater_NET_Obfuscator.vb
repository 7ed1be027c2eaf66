' Defines a custom attribute, usable on classes or assemblies, that holds one public string field.
Imports TORMETIX
Namespace Global.RustemSoft.Skater
    <AttributeUsage(AttributeTargets.Class Or AttributeTargets.Assembly)> _
    Public Class Skater_NET_Obfuscator
        Inherits Attribute

        Public hhj As String
    End Class
End Namespace
