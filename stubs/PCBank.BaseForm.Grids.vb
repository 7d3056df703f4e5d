' Stand-in for PCBank.FBWCommon.BaseForm (the maker's form base), the part that keeps the screens' grids bound
' on Mono: Mono's DataGridView matches its columns' DataPropertyName to the list only when its own DataSource
' is set. The screens bind each grid to a BindingSource in the designer and give that BindingSource its
' table later (in Load or after a search), so each time the BindingSource gets a table the grid is bound again.
Option Strict Off
Option Explicit On

Namespace Global.PCBank.FBWCommon

    Partial Public Class BaseForm

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            Dim lvo_Grids As New List(Of DataGridView)
            pnss_FindGrids(Me, lvo_Grids)
            For Each lvo_Grid As DataGridView In lvo_Grids
                Dim lvo_Source As BindingSource = TryCast(lvo_Grid.DataSource, BindingSource)
                If lvo_Source Is Nothing Then Continue For
                AddHandler lvo_Source.DataSourceChanged, Sub()
                                                             lvo_Grid.DataSource = Nothing
                                                             lvo_Grid.DataSource = lvo_Source
                                                         End Sub
            Next
            MyBase.OnLoad(e)
        End Sub

        Private Shared Sub pnss_FindGrids(ByVal vro_Parent As Control, ByVal vro_Grids As List(Of DataGridView))
            For Each lvo_Control As Control In vro_Parent.Controls
                If TypeOf lvo_Control Is DataGridView Then vro_Grids.Add(CType(lvo_Control, DataGridView))
                pnss_FindGrids(lvo_Control, vro_Grids)
            Next
        End Sub
    End Class
End Namespace
