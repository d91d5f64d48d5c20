Namespace dsAgentTableAdapters

    Friend Class sp_GenerateAgentAUMTableAdapter

    End Class

End Namespace
