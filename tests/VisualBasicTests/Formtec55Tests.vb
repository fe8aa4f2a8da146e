Imports Xunit

Public Class Formtec55Tests

    <Fact>
    Sub StartOpensTheKeyboard()
        Clear()
        Using form = Started()
            Assert.Equal({"OpenTec55"}, Lines())
        End Using
    End Sub

End Class
