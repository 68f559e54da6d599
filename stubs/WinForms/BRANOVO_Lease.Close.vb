' Stand-in for the .NET Framework's close of a form, which validates only the box being edited.
' Mono's Form validates every box on close instead (Form.WmClose calls ValidateChildren), so each
' date box, which shows its date with slashes, would refuse it and clear its date before
' FormClosing could ask to save the lease. Compiled into BRANOVO.
Partial Class BRANOVO_Lease

    Public Overrides Function ValidateChildren() As Boolean
        Return Validate()
    End Function
End Class
