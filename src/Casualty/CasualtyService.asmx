<%@ WebService Language="VB" CodeBehind="CasualtyService.asmx.vb" Class="CasualtyService" %>
