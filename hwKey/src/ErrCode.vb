' Numbers the failure kinds that the key reader writes into its error messages.
#Region " Enums "
Module ErrCode

    Enum KEYErr
        No_Key = 0
        Uncorrect_Label = 1
        Uncorrect_Password = 2
        Hw_Failure = 3
        No_Com = 4
        No_Data = 5
        Syntax_Error = 6
    End Enum

End Module
#End Region
