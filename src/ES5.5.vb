Partial Module ES5
End Module
