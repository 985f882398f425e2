/*
 * Sends three kinds of ISO 8583 request over a shared channel using the jPOS message classes, each
 * with MTI 0220 and a fixed processing code in field 3, and turns the reply into DTOs. Each public
 * method builds an ISOMsg, calls sendAndReceive and maps reply fields into a result. It then logs
 * any exception's stack trace to the shared logger and disconnects the channel in finally, whether
 * or not the call worked. The host and port constructor connects the channel itself, while the
 * other constructor uses the channel as given without connecting it.
 */
namespace com.bridator.obdarix
{
    public class Asistencia
    {
        internal com.bridator.iso.Channel channel = null;
        /// <summary>
        /// Static, so it is shared by every instance; the static constructor sets it and the host
        /// and port constructor sets it again.
        /// </summary>
        private static com.bridator.obdarix.util.LogSocketListener logger;

        /// <summary>
        /// Exceptions from getInstance are swallowed so type initialization cannot fail; in that
        /// case the logger stays null.
        /// </summary>
        static Asistencia()
        {
            logger = null;
            try
            {
                logger = com.bridator.obdarix.util.LogSocketListener.getInstance();
            }
            catch (java.lang.Exception)
            {
            }
        }

        public Asistencia(com.bridator.iso.Channel channel)
        {
            this.channel = channel;
        }

        public Asistencia(string host, int port)
        {
            channel = null;
            // Unlike the static constructor, this call is not guarded, so a failure here
            // propagates out of the constructor.
            logger = com.bridator.obdarix.util.LogSocketListener.getInstance();
            channel = new com.bridator.iso.Channel(host, port);
            // Connects here, so the instance is ready to send as soon as construction returns.
            channel.connect();
        }

        public virtual com.bridator.obdarix.dto.RecargaResponseDTO consultaNumeroCelularAsistencia(com.bridator.obdarix.dto.RecargaRequestDTO request)
        {
            com.bridator.obdarix.dto.RecargaResponseDTO result = null;
            try
            {
                org.jpos.iso.ISOMsg m = new org.jpos.iso.ISOMsg();
                // Only field 3 and the number in field 63 are sent; the reply's field 39 becomes
                // estado and field 123 becomes error.
                m.setMTI("0220");
                m.set(new org.jpos.iso.ISOField(3, "999912"));
                m.set(new org.jpos.iso.ISOField(63, request.getNumero()));
                org.jpos.iso.ISOMsg response = channel.sendAndReceive(m);
                if (response != null)
                {
                    result = new com.bridator.obdarix.dto.RecargaResponseDTO();
                    result.setEstado(response.getString(39));
                    result.setError(response.getString(123));
                }
                else
                {
                    // A null reply is reported as estado "-1" with a fixed message rather than as
                    // null, so callers can tell a missing reply apart from an exception.
                    result = new com.bridator.obdarix.dto.RecargaResponseDTO();
                    result.setEstado("-1");
                    result.setError("NO HAY CONEXION CON OBDARIX");
                }
            }
            catch (System.Exception e)
            {
                // If the exception came before result was assigned, the method returns null.
                java.lang.Throwable.instancehelper_printStackTrace(e, logger.getPrintStream());
            }
            finally
            {
                try
                {
                    // Runs after success, failure or exception; only an IOException from
                    // disconnect is caught, and anything else escapes from the method.
                    channel.disconnect();
                }
                catch (java.io.IOException ex)
                {
                    java.util.logging.Logger.getLogger(typeof(Pines).FullName).log(java.util.logging.Level.SEVERE, null, ex);
                }
            }
            return result;
        }

        public virtual com.bridator.obdarix.dto.RecargaResponseDTO ingresarAsistencia(com.bridator.obdarix.dto.RecargaRequestDTO request)
        {
            com.bridator.obdarix.dto.RecargaResponseDTO result = null;
            try
            {
                // The amount is scaled by 100 and zero-padded to 12 digits for field 4, so valor
                // 25 gives 2500 and then "000000002500".
                int valor = request.getValor() * 100;
                org.jpos.iso.ISOMsg m = new org.jpos.iso.ISOMsg();
                m.setMTI("0220");
                m.set(new org.jpos.iso.ISOField(3, "999913"));
                m.set(new org.jpos.iso.ISOField(4, org.jpos.iso.ISOUtil.zeropad(java.lang.Integer.toString(valor), 12)));
                // Field 7 carries the current date and time as formatted by ISODate.getDateTime.
                m.set(new org.jpos.iso.ISOField(7, org.jpos.iso.ISODate.getDateTime(new java.util.Date())));
                m.set(new org.jpos.iso.ISOField(32, request.getComercioId()));
                m.set(new org.jpos.iso.ISOField(37, request.getTrace()));
                m.set(new org.jpos.iso.ISOField(40, request.getCodigoOperador()));
                m.set(new org.jpos.iso.ISOField(41, request.getTerminalId()));
                m.set(new org.jpos.iso.ISOField(42, request.getPuntodeventaId()));
                m.set(new org.jpos.iso.ISOField(43, request.getClave()));
                // Operator code "400" gets numero zero-padded to 12 digits, so "3001234567"
                // becomes "003001234567"; other codes send numero unchanged. A null operator code
                // throws here, and the catch then leaves result null.
                if (request.getCodigoOperador().Equals("400"))
                {
                    m.set(new org.jpos.iso.ISOField(123, org.jpos.iso.ISOUtil.zeropad(request.getNumero(), 12)));
                }
                else
                {
                    m.set(new org.jpos.iso.ISOField(123, request.getNumero()));
                }
                org.jpos.iso.ISOMsg response = channel.sendAndReceive(m);
                if (response != null)
                {
                    result = new com.bridator.obdarix.dto.RecargaResponseDTO();
                    result.setEstado(response.getString(39));
                    // Only this method copies the reply's field 37 into idTransaccion.
                    result.setIdTransaccion(response.getString(37));
                    result.setError(response.getString(123));
                }
                else
                {
                    result = new com.bridator.obdarix.dto.RecargaResponseDTO();
                    result.setEstado("-1");
                    result.setError("NO HAY CONEXION CON OBDARIX");
                }
            }
            catch (System.Exception e)
            {
                java.lang.Throwable.instancehelper_printStackTrace(e, logger.getPrintStream());
            }
            finally
            {
                try
                {
                    channel.disconnect();
                }
                catch (java.io.IOException ex)
                {
                    java.util.logging.Logger.getLogger(typeof(Pines).FullName).log(java.util.logging.Level.SEVERE, null, ex);
                }
            }
            return result;
        }

        public virtual com.bridator.obdarix.dto.RecargaDTO[] reporteAsistenciasCelular(string numero)
        {
            com.bridator.obdarix.dto.RecargaDTO[] result = null;
            com.google.gson.Gson gson = new com.google.gson.GsonBuilder().create();
            try
            {
                org.jpos.iso.ISOMsg m = new org.jpos.iso.ISOMsg();
                m.setMTI("0220");
                m.set(new org.jpos.iso.ISOField(3, "999914"));
                m.set(new org.jpos.iso.ISOField(63, numero));
                org.jpos.iso.ISOMsg response = channel.sendAndReceive(m);
                // Field 62 is parsed only when field 39 is "00". Any other code or a null reply
                // leaves result null; unlike the other two methods, this one builds no "-1" DTO.
                if (response != null && response.getString(39).Equals("00"))
                {
                    logger.log("data completa: " + response.getString(62));
                    // separar is given ':' to cut field 62 into records, and a null or empty array
                    // from it leaves result null.
                    string[] data = com.bridator.obdarix.util.StringUtil.separar(response.getString(62), ":");
                    if (data != null && data.Length > 0)
                    {
                        // These logs show at most the first three records, only those present.
                        logger.log("data1: " + data[0]);
                        if (data.Length > 1)
                        {
                            logger.log("data2: " + data[1]);
                        }
                        if (data.Length > 2)
                        {
                            logger.log("data3: " + data[2]);
                        }
                        result = new com.bridator.obdarix.dto.RecargaDTO[data.Length];
                        for (int i = 0; i < data.Length; i++)
                        {
                            com.bridator.obdarix.dto.RecargaDTO r = new com.bridator.obdarix.dto.RecargaDTO();
                            // Each record is cut with '@' into celular, transaccion and valor in
                            // that order. A record with fewer than three parts throws; the catch
                            // logs it, and the array created above is returned with that entry and
                            // all later ones null.
                            string[] dataComplex = com.bridator.obdarix.util.StringUtil.separarComplex(data[i], "@");
                            r.setCelular(dataComplex[0]);
                            r.setTransaccion(dataComplex[1]);
                            r.setValor(dataComplex[2]);
                            // Every returned record is labelled "EXITOSA" whatever its content.
                            r.setRespuesta("EXITOSA");
                            result[i] = r;
                        }
                    }
                }
            }
            catch (System.Exception e)
            {
                java.lang.Throwable.instancehelper_printStackTrace(e, logger.getPrintStream());
            }
            finally
            {
                // Only this method checks channel for null before disconnecting.
                if (channel != null)
                {
                    try
                    {
                        channel.disconnect();
                    }
                    catch (java.io.IOException ex)
                    {
                        java.util.logging.Logger.getLogger(typeof(Recarga).FullName).log(java.util.logging.Level.SEVERE, null, ex);
                    }
                }
            }
            return result;
        }
    }
}
