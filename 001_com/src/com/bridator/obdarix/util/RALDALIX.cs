/*
 * Shared constants: six-digit processing codes for login, password change and operators, and the
 * user-facing messages for connect and receive failures.
 */
namespace com.bridator.obdarix.util
{
    public interface RALDALIX{
        public const string PCODE_LOGIN = "000020";
        public const string PCODE_CAMBIOCLAVE = "000030";
        public const string PCODE_OPERADORES = "000040";
        public const string MESSAGE_ERROR_CONNECT = "NO HAY CONEXION CON EL SERVIDOR INTENTE NUEVAMENTE. CODERR. 500";
        /// <summary>
        /// This text ends with a space, which comparisons and concatenations will carry along.
        /// </summary>
        public const string MESSAGE_ERROR_RECEIVE = "EL SERVIDOR HA DECLINADO SU CONEXION. CODERR. 501 ";
    }
}
