Namespace ZENNENO
Partial Class frm_0_0대리점관리자용
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl_listview_worker_name As System.Windows.Forms.Label
    Friend WithEvents txt_listview_worker_depth3_regcode As System.Windows.Forms.TextBox
    Friend WithEvents lbl_search_field_sampleid_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_search_field_dealer_sampleid As System.Windows.Forms.Label
    Friend WithEvents txt_sampleid_field As System.Windows.Forms.TextBox
    Friend WithEvents lbl_dealer_sampleid_field As System.Windows.Forms.Label
    Friend WithEvents txt_dealer_sampleid_field As System.Windows.Forms.TextBox
    Friend WithEvents txt_search_address_name As System.Windows.Forms.TextBox
    Friend WithEvents tabPage_spi As System.Windows.Forms.TabPage
    Friend WithEvents btn_search_address_name As System.Windows.Forms.Button
    Friend WithEvents lbl_call_info As System.Windows.Forms.Label
    Friend WithEvents cmb_search_add_name As System.Windows.Forms.ComboBox
    Friend WithEvents pnl_search_address_name As System.Windows.Forms.Panel
    Friend WithEvents btn_report_reg_id As System.Windows.Forms.Button
    Friend WithEvents lbl_report_reg_id As System.Windows.Forms.Label
    Friend WithEvents pnl_report_reg_id As System.Windows.Forms.Panel
    Friend WithEvents lbl_xray_save_date As System.Windows.Forms.Label
    Friend WithEvents lbl_xray_save_date_value As System.Windows.Forms.Label
    Friend WithEvents btn_xray_pre_save As System.Windows.Forms.Button
    Friend WithEvents lbl_cell_mem_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_dealer_direct_pay As System.Windows.Forms.Label
    Friend WithEvents lbl_dealer_inout As System.Windows.Forms.Label
    Friend WithEvents btn_dealer_direct_pay_show As System.Windows.Forms.Button
    Friend WithEvents lbl_x_sample_summary As System.Windows.Forms.Label
    Friend WithEvents btn_dealer_inout_show As System.Windows.Forms.Button
    Friend WithEvents pnl_xray_date_search As System.Windows.Forms.Panel
    Friend WithEvents lbl_sample_summary As System.Windows.Forms.Label
    Friend WithEvents pnl_sample_summary As System.Windows.Forms.Panel
    Friend WithEvents lbl_sample_search As System.Windows.Forms.Label
    Friend WithEvents num_sample_count As NumberInputControl.NumberInput
    Friend WithEvents btn_sample_summary As System.Windows.Forms.Button
    Friend WithEvents lbl_x_total_sample_cnt As System.Windows.Forms.Label
    Friend WithEvents cmb_sample_search As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_x_sample_show_id As System.Windows.Forms.Label
    Friend WithEvents btn_sample_search As System.Windows.Forms.Button
    Friend WithEvents txt_cost_month_add As System.Windows.Forms.TextBox
    Friend WithEvents lbl_cost_month_add As System.Windows.Forms.Label
    Friend WithEvents txt_cost_deposit_discount As System.Windows.Forms.TextBox
    Friend WithEvents label_cost_deposit_discount As System.Windows.Forms.Label
    Friend WithEvents checkBox_receipt As System.Windows.Forms.CheckBox
End Class
End Namespace
