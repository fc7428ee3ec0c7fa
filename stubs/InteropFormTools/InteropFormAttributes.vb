' Stand-in for the Interop Forms Toolkit's Microsoft.InteropFormTools, which no registry serves.
' It holds only the two attributes that eExportForms puts on FrmOnlineLogin: they mark the form and
' its ReturnValidStr property for the host program and do nothing else here.
Namespace Microsoft.InteropFormTools

    <AttributeUsage(AttributeTargets.Class)> _
    Public NotInheritable Class InteropFormAttribute
        Inherits Attribute
    End Class

    <AttributeUsage(AttributeTargets.Property)> _
    Public NotInheritable Class InteropFormPropertyAttribute
        Inherits Attribute
    End Class

End Namespace
