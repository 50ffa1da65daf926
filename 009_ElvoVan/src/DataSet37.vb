Partial Class DataSet37

    Partial Class VOB_OUT_PACKINGSLIP_FULL_VO1DataTable

    End Class

End Class
