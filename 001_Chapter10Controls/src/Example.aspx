<%@ Page Language="C#" AutoEventWireup="false" Culture="en-US" %>
<%@ Register TagPrefix="ch10" Namespace="Chapter_10_Controls" Assembly="Chapter10Controls" %>
<script runat="server">
	void ShowStatus(object sender, EventArgs e)
	{
		Status.Text = RegLogin1.StatusMessage;
	}
</script>
<html>
<body>
	<form runat="server">
		<ch10:RegLogin id="RegLogin1" runat="server" OnAuthSuccess="ShowStatus" OnAuthFailure="ShowStatus"
			OnRegSuccess="ShowStatus" OnRegFailure="ShowStatus" />
		<asp:Label id="Status" runat="server" />
		<ch10:TextBoxPlus id="Price" runat="server" LabelText="Price: " TextType="CurrencyText" Text="0" />
		<ch10:TextBoxPlus_Comp id="Amount" runat="server" LabelText="Amount: " TextType="DecimalText" Text="0" />
		<ch10:TextBoxPlus_Comp id="Note" runat="server" LabelText="Note: " />
		<asp:Button id="Submit" runat="server" Text="Submit" />
	</form>
</body>
</html>
