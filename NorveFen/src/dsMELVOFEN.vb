Partial Class dsMELVOFEN
    Partial Class AlphaCluesDataTable

    End Class

    Partial Class gridDataTable

    End Class

End Class
