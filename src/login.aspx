<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="login.aspx.vb" Inherits="login" %>

<!doctype html>
<html lang="en">
  <head>
    <meta charset="utf-8" />
    <title>Control Medico Web </title>
  </head>
  <body>
    <form id="form1" runat="server">
      <h3>Iniciar sesion</h3>
      <p>Usuario <asp:TextBox ID="txtusuario" runat="server"></asp:TextBox></p>
      <p>Contrasena <asp:TextBox ID="txtcontrasena" TextMode="Password" runat="server"></asp:TextBox></p>
      <asp:Button ID="btningresar" Text="Ingresar" runat="server" />
      <p><asp:Label ID="mensaje" Text="" runat="server"></asp:Label></p>
    </form>
  </body>
</html>
