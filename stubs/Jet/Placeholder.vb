' Stand-in placeholder: being filled.
Friend Module Placeholder_Jet
End Module
