' Stand-in placeholder: being filled.
Friend Module Placeholder_Management
End Module
