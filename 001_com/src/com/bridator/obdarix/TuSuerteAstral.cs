/*
 * Sends ISO 8583 messages over a Channel to sell a product and to fetch a sales report, and maps
 * the replies into DTOs. salePin builds a 0220 message from a TuSuerteRequestDTO and sends it with
 * sendAndReceive. On response code "00" it splits field 63 and reads field 123 into a
 * TuSuerteResponseDTO. reporte sends a 0220 with processing code 000902 and turns field 63 of the
 * reply into an array of TuSuerteDTO. Both methods catch any exception, print its stack trace to
 * the shared static logger's stream and return whatever result was built so far. The channel is
 * disconnected in a finally block at the end of every call, whichever way it ended.
 */
using System;
using System.Text;
using com.bridator.iso;
using com.bridator.obdarix.dto;
using com.bridator.obdarix.util;
using IKVM.Attributes;
using ikvm.@internal;
using java.util.logging;
using org.jpos.iso;

namespace com.bridator.obdarix
{
    public class TuSuerteAstral : Object
    {
        /// <summary>
        /// Shared by salePin and reporte; set by the constructors and disconnected at the end of
        /// each of those calls.
        /// </summary>
        internal Channel channel;

        /// <summary>
        /// Static and shared by all instances; stays null if getInstance throws in the static
        /// constructor, and is replaced each time the host/port constructor runs.
        /// </summary>
        private static LogSocketListener logger;

        /// <summary>
        /// Maps the numeric value of response field 39 to a Spanish message. Several codes share a
        /// text (8, 13 and 14; 20, 21, 22, 99 and 123; 203 and 204), and any code not listed yields
        /// "Error del Sistema". Example: "00" parses to 0 and gives "Transaccion Exitosa".
        /// </summary>
        public virtual string getError(int index)
        {
            string ret;
            switch (index)
            {
                case 0:
                    ret = "Transaccion Exitosa";
                    break;
                case 1:
                    ret = "Fecha de nacimiento Invalida";
                    break;
                case 2:
                    ret = "No se encontró color para el día";
                    break;
                case 3:
                    ret = "No se encontro frase del día";
                    break;
                case 4:
                    ret = "Mayorista Invalido";
                    break;
                case 5:
                    ret = "Distribuidor Invalido";
                    break;
                case 6:
                    ret = "Usuario Invalido";
                    break;
                case 7:
                    ret = "Producto Invalido";
                    break;
                case 8:
                case 13:
                case 14:
                    ret = "Terminal Invalida";
                    break;
                case 9:
                    ret = "No Tiene Saldo";
                    break;
                case 50:
                    ret = "Producto No Disponible";
                    break;
                case 20:
                case 21:
                case 22:
                case 99:
                case 123:
                    ret = "Rechazo del Operador";
                    break;
                case 200:
                    ret = "Ejecutivo invalido";
                    break;
                case 201:
                    ret = "Clave Invalida";
                    break;
                case 202:
                    ret = "Distribuidor Invalido";
                    break;
                case 203:
                case 204:
                    ret = "Comercio Invalido";
                    break;
                case 205:
                    ret = "Distribuidor No tiene una Cuenta";
                    break;
                case 206:
                    ret = "Saldo del Distribuidor Bajo";
                    break;
                case 207:
                    ret = "Comercio no tiene Cuenta";
                    break;
                default:
                    ret = "Error del Sistema";
                    break;
            }
            return ret;
        }

        /// <summary>
        /// Failure to get the logger is swallowed here, so loading the class does not fail on it.
        /// </summary>
        static TuSuerteAstral()
        {
            logger = null;
            try
            {
                logger = LogSocketListener.getInstance();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Uses the given channel as is; this constructor does not call connect on it.
        /// </summary>
        public TuSuerteAstral(Channel channel)
        {
            this.channel = null;
            this.channel = channel;
        }

        /// <summary>
        /// Connects at once, so a failed connect throws out of the constructor; it also resets the
        /// shared static logger for all instances.
        /// </summary>
        [Throws(new string[]
		{
			"java.io.FileNotFoundException"
		})]
        public TuSuerteAstral(string host, int port)
        {
            this.channel = null;
            logger = LogSocketListener.getInstance();
            this.channel = new Channel(host, port);
            this.channel.connect();
        }

        public virtual TuSuerteResponseDTO salePin(TuSuerteRequestDTO request)
        {
            TuSuerteResponseDTO result = null;
            try
            {
                // Fixed amount in minor units: sent in field 4 as "000000070000" and reported back
                // as valor 70000 / 100 = 700.
                int i = 70000;
                ISOMsg isomsg = new ISOMsg();
                isomsg.setMTI("0220");
                isomsg.set(new ISOField(3, ISOUtil.zeropad("000710", 6)));
                isomsg.set(4, ISOUtil.zeropad(java.lang.Integer.toString(i), 12));
                isomsg.set(new ISOField(7, ISODate.getDateTime(new java.util.Date())));
                // The same trace feeds field 11 padded to 6 digits and field 37 padded to 12;
                // trace "45" gives "000045" and "000000000045".
                isomsg.set(new ISOField(11, ISOUtil.zeropad(request.getTrace(), 6)));
                isomsg.set(new ISOField(32, request.getComercioId()));
                isomsg.set(new ISOField(37, ISOUtil.zeropad(request.getTrace(), 12)));
                isomsg.set(new ISOField(40, "600"));
                isomsg.set(new ISOField(41, request.getTerminalId()));
                isomsg.set(new ISOField(42, request.getPuntodeventaId()));
                isomsg.set(new ISOField(43, request.getClave()));
                isomsg.set(new ISOField(63, request.getFecha()));
                isomsg.set(new ISOField(123, request.getCelular()));
                // A null reply leaves result null.
                ISOMsg isomsg2 = this.channel.sendAndReceive(isomsg);
                if (isomsg2 != null)
                {
                    result = new TuSuerteResponseDTO();
                    // estado keeps the raw code. If it is not numeric, parseInt throws, the catch
                    // below runs, and the returned result has estado set but no error text.
                    result.setEstado(isomsg2.getString(39));
                    result.setError(this.getError(java.lang.Integer.parseInt(isomsg2.getString(39))));
                    if (java.lang.String.instancehelper_equals(isomsg2.getString(39), "00"))
                    {
                        // Field 63 is read as four ':'-separated parts in the order day number,
                        // color, instant number, astro; with fewer parts the indexing throws and
                        // the result is returned partly filled.
                        string[] array = StringUtil.separar(isomsg2.getString(63), ":");
                        result.setIdTransaccion(ISOUtil.zeroUnPad(isomsg2.getString(37)));
                        result.setValor(i / 100);
                        result.setFechaNacimiento(request.getFecha());
                        result.setCelular(request.getCelular());
                        result.setNumeroDia(array[0]);
                        result.setColor(array[1]);
                        result.setNumeroInstantaneo(array[2]);
                        result.setAstro(array[3]);
                        // Takes the bytes of field 123 in the platform default encoding and reads
                        // them back as UTF-8.
                        result.setFrase(Encoding.UTF8.GetString(Encoding.Default.GetBytes(isomsg2.getString(123))));
                    }
                }
            }
            catch (Exception ex)
            {
                // Exceptions are not rethrown; callers see only a null or partly filled result.
                java.lang.Throwable.instancehelper_printStackTrace(ex, logger.getPrintStream());
            }
            finally
            {
                // Runs on success and failure alike; an IOException from disconnect is logged, not
                // thrown.
                if (this.channel != null)
                {
                    try
                    {
                        this.channel.disconnect();
                    }
                    catch (java.io.IOException e)
                    {
                        Logger.getLogger(ClassLiteral<TuSuerteAstral>.Value.getName()).log(Level.SEVERE, null, e);
                    }
                }
            }
            return result;
        }

        /// <summary>
        /// Requests a sales list for the id from dto.getInpeId(). Returns null when there is no
        /// reply, the code is not "00", or an exception occurs before the array is created.
        /// </summary>
        public virtual TuSuerteDTO[] reporte(UsuarioDTO dto)
        {
            TuSuerteDTO[] result = null;
            try
            {
                ISOMsg isomsg = new ISOMsg();
                isomsg.setMTI("0220");
                isomsg.set(new ISOField(3, "000902"));
                isomsg.set(new ISOField(7, ISODate.getDateTime(new java.util.Date())));
                // The trace is fixed at "000001" for every report.
                isomsg.set(new ISOField(11, ISOUtil.zeropad("1", 6)));
                isomsg.set(new ISOField(32, dto.getInpeId()));
                ISOMsg isomsg2 = this.channel.sendAndReceive(isomsg);

                if (isomsg2 != null && java.lang.String.instancehelper_equals(isomsg2.getString(39), "00"))
                {
                    // Field 63 holds records separated by '@', each with '|'-separated fields: id,
                    // description, integer value, sale date and a status where "1" means EFECTIVA
                    // and anything else RECHAZADA.
                    string[] array = StringUtil.separar(isomsg2.getString(63), "@");
                    result = new TuSuerteDTO[array.Length];

                    for (int i = 0; i < array.Length; i++)
                    {
                        string[] campos = StringUtil.separar(array[i], "|");
                        TuSuerteDTO item = new TuSuerteDTO();
                        item.setIdTransaccion(campos[0]);
                        item.setValor(java.lang.Integer.parseInt(campos[2]));
                        item.setEstado((!java.lang.String.instancehelper_equals(campos[4], "1")) ? "RECHAZADA" : "EFECTIVA");
                        item.setDescripcion(campos[1]);
                        item.setFechaVenta(campos[3]);
                        // If a record fails to parse, the exception is caught and the array is
                        // returned with that slot and the later ones null.
                        result[i] = item;
                    }
                }
            }
            catch (Exception ex)
            {
                java.lang.Throwable.instancehelper_printStackTrace(ex, logger.getPrintStream());
            }
            finally
            {
                if (this.channel != null)
                {
                    try
                    {
                        this.channel.disconnect();
                    }
                    catch (java.io.IOException e)
                    {
                        Logger.getLogger(ClassLiteral<TuSuerteAstral>.Value.getName()).log(Level.SEVERE, null, e);
                    }
                }
            }
            return result;
        }
    }
}
