' Fills the pane's analysis fields from the database when the control loads. The Load handler
' calls LoadData, which gets a lazily created SqlDataAccess through the DataAccess property, asks
' it for the treatment list of the Analysis group and walks the first result table. Each row's
' Slug_name picks which trio of text boxes (price, minimum and maximum) receives that row's Price,
' MinValue and MaxValue.
Imports Clinic.Data
Partial Public Class PinkPane
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Created on first read with the global connection string and then reused, so every later
    ''' LoadData call shares the same instance.
    ''' </summary>
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            Return m_pDataAccess
        End Get
    End Property
    ''' <summary>
    ''' Runs LoadData once when the control is first loaded; calling LoadData again later refreshes
    ''' the boxes from the database.
    ''' </summary>
    Private Sub PinkPane_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
    End Sub
    Public Sub ClearData()

    End Sub
    Public Sub LoadData()
        ' Only the Analysis group is requested, and only table 0 of the returned DataSet is read,
        ' so an empty table leaves every box as it was.
        Dim ds As DataSet = DataAccess.GetTreatmentListWithColor(Enums.TreatmentsGroupEnum.Analysis)
        For Each row As DataRow In ds.Tables(0).Rows
            ' The slug string equals the name of the price text box it feeds, and each test below
            ' is an exact string comparison; a row whose slug matches none of them is skipped.
            Dim name = row("Slug_name").ToString
            ' Declared without a type, so these hold the raw column values as Object and are
            ' converted to text when assigned to each Text property.
            Dim price, minvalue, maxvalue
            price = row("Price")
            minvalue = row("MinValue")
            maxvalue = row("MaxValue")
            ' Each block tests the same name on its own; because the slugs differ, a row fills at
            ' most one trio. For a row with Slug_name txt_p_wbc, Price 50, MinValue 4 and MaxValue
            ' 11, the wbc boxes show 50, 4 and 11. If two rows share a slug, the later row's
            ' values overwrite the earlier ones.
            If name = "txt_p_hemoglobin" Then
                Me.txt_p_hemoglobin.Text = price
                Me.txt_n_m_min_hemoglobin.Text = minvalue
                Me.txt_n_m_max_hemoglobin.Text = maxvalue
            End If
            If name = "txt_p_hematocrit" Then
                Me.txt_p_hematocrit.Text = price
                Me.txt_n_m_min_hematocrit.Text = minvalue
                Me.txt_n_m_max_hematocrit.Text = maxvalue
            End If
            If name = "txt_p_wbc" Then
                Me.txt_p_wbc.Text = price
                Me.txt_n_m_min_wbc.Text = minvalue
                Me.txt_n_m_max_wbc.Text = maxvalue
            End If
            If name = "txt_p_rbc" Then
                Me.txt_p_rbc.Text = price
                Me.txt_n_m_min_rbc.Text = minvalue
                Me.txt_n_m_max_rbc.Text = maxvalue
            End If
            If name = "txt_p_neutrophil" Then
                Me.txt_p_neutrophil.Text = price
                Me.txt_n_m_min_neutrophil.Text = minvalue
                Me.txt_n_m_max_neutrophil.Text = maxvalue
            End If
            If name = "txt_p_lymphocyte" Then
                Me.txt_p_lymphocyte.Text = price
                Me.txt_n_m_min_lymphocyte.Text = minvalue
                Me.txt_n_m_max_lymphocyte.Text = maxvalue
            End If

            If name = "txt_p_monocyte" Then
                Me.txt_p_monocyte.Text = price
                Me.txt_n_m_min_monocyte.Text = minvalue
                Me.txt_n_m_max_monocyte.Text = maxvalue
            End If
            If name = "txt_p_eosinophil" Then
                Me.txt_p_eosinophil.Text = price
                Me.txt_n_m_min_eosinophil.Text = minvalue
                Me.txt_n_m_max_eosinophil.Text = maxvalue
            End If

            If name = "txt_p_basophil" Then
                Me.txt_p_basophil.Text = price
                Me.txt_n_m_min_basophil.Text = minvalue
                Me.txt_n_m_max_basophil.Text = maxvalue
            End If
            If name = "txt_p_platelet_count" Then
                Me.txt_p_platelet_count.Text = price
                Me.txt_n_m_min_platelet_count.Text = minvalue
                Me.txt_n_m_max_platelet_count.Text = maxvalue
            End If

            If name = "txt_p_mcv" Then
                Me.txt_p_mcv.Text = price
                Me.txt_n_m_min_mcv.Text = minvalue
                Me.txt_n_m_max_mcv.Text = maxvalue
            End If
            If name = "txt_p_mch" Then
                Me.txt_p_mch.Text = price
                Me.txt_n_m_min_mch.Text = minvalue
                Me.txt_n_m_max_mch.Text = maxvalue
            End If
            If name = "txt_p_mchc" Then
                Me.txt_p_mchc.Text = price
                Me.txt_n_m_min_mchc.Text = minvalue
                Me.txt_n_m_max_mchc.Text = maxvalue
            End If

            If name = "txt_p_rdw" Then
                Me.txt_p_rdw.Text = price
                Me.txt_n_m_min_rdw.Text = minvalue
                Me.txt_n_m_max_rdw.Text = maxvalue
            End If
            If name = "txt_p_rbc_morphology" Then
                Me.txt_p_rbc_morphology.Text = price
                Me.txt_n_m_min_rbc_morphology.Text = minvalue
                Me.txt_n_m_max_rbc_morphology.Text = maxvalue
            End If

            If name = "txt_p_malaria" Then
                Me.txt_p_malaria.Text = price
                Me.txt_n_m_min_malaria.Text = minvalue
                Me.txt_n_m_max_malaria.Text = maxvalue
            End If
            If name = "txt_p_pt" Then
                Me.txt_p_pt.Text = price
                Me.txt_n_m_min_pt.Text = minvalue
                Me.txt_n_m_max_pt.Text = maxvalue
            End If

            If name = "txt_p_ptt" Then
                Me.txt_p_ptt.Text = price
                Me.txt_n_m_min_ptt.Text = minvalue
                Me.txt_n_m_max_ptt.Text = maxvalue
            End If
            If name = "txt_p_inr" Then
                Me.txt_p_inr.Text = price
                Me.txt_n_m_min_inr.Text = minvalue
                Me.txt_n_m_max_inr.Text = maxvalue
            End If

            If name = "txt_p_abo" Then
                Me.txt_p_abo.Text = price
                Me.txt_n_m_min_abo.Text = minvalue
                Me.txt_n_m_max_abo.Text = maxvalue
            End If
            If name = "txt_p_rh" Then
                Me.txt_p_rh.Text = price
                Me.txt_n_m_min_rh.Text = minvalue
                Me.txt_n_m_max_rh.Text = maxvalue
            End If
            ' Last slug checked; a slug added to the Analysis group shows nowhere on this pane
            ' unless a block like this one maps it to its three boxes.
            If name = "txt_p_ers" Then
                Me.txt_p_ers.Text = price
                Me.txt_n_m_min_ers.Text = minvalue
                Me.txt_n_m_max_ers.Text = maxvalue
            End If

        Next

    End Sub

End Class
