using System;
using System.Drawing;

namespace CustomMediaData
{
    /// <summary>
    /// Controla las variables de la central, version, datos de establecimiento,
    /// y detalles locales
    /// </summary>
    public class UserInfo
    {
        /// <summary>
        /// Tipos de versiones de BRAVETRO Criollos
        /// </summary>
        public enum VersionDorriNor : int
        {
            BRAVETRO_50 = 50,
            BRAVETRO_100 = 100,
            BRAVETRO_150 = 150,
            BRAVETRO_200 = 200,
            BRAVETRO_250 = 250,
            BRAVETRO_FULL = 10000
        }

        /// <summary>
        /// This is the assembly holding this class, so the images must be embedded in this library
        /// and not in the calling program.
        /// </summary>
        private System.Reflection.Assembly currentAssembly = System.Reflection.Assembly.GetExecutingAssembly();//assembly actual
        
        //seteos
        private UserInfo.VersionDorriNor _version;
        /// <summary>
        /// This flag picks the logos, the report footer and the reported tier; nothing in the class
        /// changes it after construction.
        /// </summary>
        private bool _esDEMO = true;
        private int _CantUsos = 30;
        /// <summary>
        /// This is read as hours, as the TiempoTrialForm comment says.
        /// </summary>
        private int _TiempoTrialInfo = 1;
        private string _textoFooterReporteTrial = "Creado con BRAVETRO Equine Software";
        private string _textoFooterReporte = "BRAVETRO Equine Software v3.0 - Copyright 2009";
        private string _mailDorriNor = "info@gestion-caballos.example";
        private string _webDorriNor = "www.gestion-caballos.example";
        private string _IDCliente = "--";//id del cliente
        /// <summary>
        /// Constructor de la clase
        /// </summary>
        public UserInfo()
        {
            //inicializcion de datos
            _version = UserInfo.VersionDorriNor.BRAVETRO_FULL;//tipo de licencia
        }

        /// <summary>
        /// Retorna la imagen que se utiliza en el header del form principal y Inicio
        /// </summary>
        /// <returns>imagen cabaña</returns>
        public Image GetImagenCabañaVertical()
        {
            if (_esDEMO)
                return GetEmbeddedImage("VersionDePruebaVertical.png");
            else
                return GetEmbeddedImage("LogoCabaniaVertical.png");
        }

        /// <summary>
        /// retorna la imagen que se utiliza en la pestaña inicio
        /// </summary>
        /// <returns>retorna la imagen que se utiliza en la pestaña inicio</returns>
        public Image GetImagenCabañaHorizontal()
        {
            if (_esDEMO)
                return GetEmbeddedImage("VersionDePruebaHorizontal.png");
            else
                return GetEmbeddedImage("LogoCabaniaHorizontal.png");
        }

        /// <summary>
        /// Retorna el nombre de la cabaña
        /// </summary>
        /// <returns>nombre de la cabaña</returns>
        public string GetNombreCabaña()
        {
            // The name is a fixed literal and does not follow _esDEMO.
            return "Versión de prueba 3.0.2";
        }

        /// <summary>
        /// Retorna si es la version de prueba
        /// </summary>
        /// <returns>true si es version de prueba, sino false</returns>
        public bool EsVersionDePrueba()
        {
            return _esDEMO;
        }

        /// <summary>
        /// Retorna la cantidad de usos del sistema
        /// </summary>
        public int CantidadDeUsos
        {
            get { return _CantUsos; }
        }

        /// <summary>
        /// Retorna el tiempo de uso del siestema en horas
        /// </summary>
        public int TiempoTrialForm
        {
            get { return _TiempoTrialInfo; }
        }

        /// <summary>
        /// Retorna el footer del reporte i la pcion es trial
        /// </summary>
        public string FooterReporte
        {
            get
            {
                // The licensed footer is used only when _esDEMO is false.
                if (_esDEMO)
                    return _textoFooterReporteTrial;
                else
                    return _textoFooterReporte;
            }
        }

        /// <summary>
        /// Retorna el mail de DorriNor
        /// </summary>
        public string MailDorriNor
        {
            get { return _mailDorriNor; }
        }

        /// <summary>
        /// Retorna la web de DorriNor
        /// </summary>
        public string WebDorriNor
        {
            get { return _webDorriNor; }
        }

        /// <summary>
        /// Retorna el tipo de programa de gestión
        /// </summary>
        public UserInfo.VersionDorriNor TipoDeVersion
        {
            get
            {
                // In trial mode the full tier is always reported, so the tier set in the
                // constructor only takes effect once _esDEMO is false.
                if (_esDEMO)
                    return UserInfo.VersionDorriNor.BRAVETRO_FULL;
                else
                    return _version;
            }
        }

        /// <summary>
        /// Retorna el id del cliente
        /// </summary>
        public string IDCliente
        {
            get { return _IDCliente; }
        }

        /// <summary>
        /// retorna la imagen mediante un nombre
        /// </summary>
        private Image GetEmbeddedImage(string nombreImagen)
        {
            // The resource name is the default namespace plus the Images folder, so each file must
            // be embedded under that path. A missing one makes GetManifestResourceStream return
            // null and the image load fail. The stream stays open because an Image made by
            // FromStream needs its stream for as long as it lives.
            return System.Drawing.Image.FromStream(currentAssembly.GetManifestResourceStream(
                    "CustomMediaData.Images." + nombreImagen));
        }

        /// <summary>
        /// retorna la imagen mediante un nombre y la redimenciona
        /// </summary>
        private Image GetEmbeddedImage(string nombreImagen, int tamañoX, int tamañoY)
        {
            // The width and height are in pixels and the aspect ratio is not kept.
            return System.Drawing.Image.FromStream(currentAssembly.GetManifestResourceStream(
                    "CustomMediaData.Images." + nombreImagen)).GetThumbnailImage(tamañoX, tamañoY, null, IntPtr.Zero);
        }
    }
}
