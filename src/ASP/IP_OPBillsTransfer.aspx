<%@ Page Language="VB" MasterPageFile="~/iPharmacy.Master" AutoEventWireup="false" CodeFile="IP_OPBillsTransfer.aspx.vb"
    Inherits="IP_OPBillsTransfer" Title="Ward SupplyTransfer" EnableEventValidation="false"
    Theme="SwitchTheme" EnableViewState="true" %>
