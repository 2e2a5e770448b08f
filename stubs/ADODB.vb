' Placeholder
Namespace ADODB
End Namespace
