<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="usuarioperfil.aspx.vb" Inherits="privado_usuarioperfil" %>

<!doctype html>
<!--[if lt IE 7 ]><html class="ie ie6 no-js" lang="en"><![endif]-->
<!--[if IE 7 ]><html class="ie ie7 no-js" lang="en"><![endif]-->
<!--[if IE 8 ]><html class="ie ie8 no-js" lang="en"><![endif]-->
<!--[if (gte IE 9)|!(IE)]>-->
<html class="no-js" lang="en">
  <!--<![endif]-->

  <head>
    <meta charset="utf-8" />
    <meta name="viewport" content="width=device-width, initial-scale=1" />
    <title>Control Medico Web </title>
    <link rel="stylesheet" href="../css/reset.css" media="screen" />
    <link rel="stylesheet" href="../css/style.css" media="screen" />
    <link rel="stylesheet" href="../css/grid.css" media="screen" />
    <link rel="stylesheet" href="../css/text.css" media="screen" />
    <link rel="stylesheet" href="../css/theme.css" media="screen" />
    <link rel="stylesheet" href="../css/nivo-slider.css" media="screen" />
    <link rel="stylesheet" href="../css/superfish.css" media="screen" />
    <link rel="stylesheet" href="../css/facebox.css" media="screen" />
    <link rel="stylesheet" href="../css/visualize.css" media="screen" />
    <link rel="stylesheet" href="../css/jquery-ui-1.8.12.css" media="screen" />

  </head>

  <body>
    <header id="header">
      <hgroup>
        <a href="index.aspx">
          <h1 class="site_title">Control Medico Web  </h1></a>
        <a href="../default.aspx" target="_blank">
          <h2 class="section_title"> - Web -</h2></a>
      </hgroup>
        
      </div>
      <!-- end of user_box -->
    </header>
    <!-- end of header bar -->

    <section id="secondary_bar">
     
    </section>
    <!-- end of secondary bar -->

    <aside id="sidebar" class="column">
      <hr />
      <h3>
          <asp:Label ID="usuario" Text="" runat="server"></asp:Label></h3>
      
        <h3>PACIENTES</h3>
		<ul class="toggle">
            <li class="icn_new_article"><a id="hpacienteconsulta" href="pacienteconsulta.aspx" runat="server">Consulta</a></li>
			<li class="icn_edit_article"><a id="hpaciente" href="paciente.aspx" runat="server">Paciente</a></li>
			<li class="icn_categories"><a id="hpacientehistorial" href="pacientehistorial.aspx" runat="server">Historial</a></li>
		</ul>
        <h3>MEDICAMENTOS</h3>
		<ul class="toggle">
            <li class="icn_folder"><a href="ingresomedicina.aspx">Compra de medicamento</a></li>
            
		</ul>
		<h3>DATOS DE CONSULTA</h3>
		<ul class="toggle">
			<li class="icn_folder"><a href="tratamiento.aspx">Tratamientos</a></li>
			<li class="icn_folder"><a href="sintoma.aspx">Sintomas</a></li>
            <li class="icn_folder"><a href="partedelcuerpo.aspx">Partes del cuerpo</a></li>
            
		</ul>
        <h3>DATOS GENERALES</h3>
		<ul class="toggle">
		    <!--<li class="icn_folder"><a href="empresa.aspx">Clinica</a></li>-->
		    <li class="icn_folder"><a href="empleado.aspx">Empleados</a></li>
            <li class="icn_folder"><a href="empleadopuesto.aspx">Cargos</a></li>
            		    <li class="icn_folder"><a href="profesion.aspx">Profesiones</a></li>
            <li class="icn_folder"><a href="nacionalidad.aspx">Nacionalidades</a></li>
            <li class="icn_folder"><a href="empresa.aspx">Datos Clinica</a></li>
		
        </ul>
		<h3>USUARIOS</h3>
		<ul class="toggle">
			<li class="icn_add_user"><a href="usuario.aspx">Usuarios</a></li>
<!--			<li class="icn_view_users"><a href="usuarioperfil.aspx">Perfiles</a></li>
			<li class="icn_profile"><a href="usuariorol.aspx">Roles</a></li>-->
		    <li class="icn_profile"><a href="usuarioactualizar.aspx">Cambiar Contrasena</a></li>
		<li class="icn_profile"><a href="logout.aspx">Cerrar sesion</a></li>
		</ul>
		
		<footer>
			<hr />
			<p><strong>Copyright &copy; 2012 Control medico web 1.0</strong></p>
			
		</footer>
    </aside><!-- end of sidebar -->

    <script src="../js/jquery-1.5.2.min.js"></script>
    <script src="../js/hideshow.js"></script>
    <script src="../js/jquery.tablesorter.min.js"></script>
    <script src="../js/jquery.equalHeight.js"></script>
    <script src="../js/jquery.js"></script>
    <script src="../js/jquery-ui.min.js"></script>
    <script type="text/javascript">
        $(document).ready(function () {
            $(".tablesorter").tablesorter();
            $(".tabs").tabs();
            $(".toggle").hide();

            $('.toggle_link').click(function () {

                $(this).parent().next('.toggle').toggle();
                return false;

            });

        });
    </script>
    <script src="../js/jquery.visualize.js"></script>
    <script src="../js/jquery.visualize.tooltip.js"></script>
    <script src="../js/jquery.wysiwyg.js"></script>
    <script src="../js/jquery.date_input.pack.js"></script>
    <script src="../js/facebox.js"></script>
    <script src="../js/jquery.nivo.slider.pack.js"></script>
    <script id="script" type="text/javascript">
    </script>
    <!--[if lt IE 9]>
    <script src="js/html5.js" />
    <script src="js/css3-mediaqueries.js" />
<![endif]-->
