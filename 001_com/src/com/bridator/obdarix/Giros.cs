/*
 * Builds ISO 8583 requests with jPOS for a money-transfer service and turns the replies into DTOs.
 * Each public method follows the same path: build an MTI 0220 message with its own processing code
 * in field 3, send it through the shared channel with sendAndReceive, and parse delimited text
 * from reply fields 62, 63 or 123. Parsing happens only when a reply arrives, and most methods
 * also require response code "00" in field 39. Every method disconnects the channel in its finally
 * block. Caught exceptions are printed to the static logger, and the method then returns whatever
 * result was built so far, often null.
 */
using java.lang;
using java.io;
using java.util;
using java.util.logging;
using IKVM.Runtime;
using org.jpos.iso;
using com.bridator.iso;
using com.bridator.obdarix.dto;
using com.bridator.obdarix.util;

namespace com.bridator.obdarix
{
    /// <summary>
    /// Client for the transfer operations; all of them go through one Channel field and one static
    /// logger.
    /// </summary>
    public class Giros : Object
    {
        /// <summary>
        /// Takes a channel built elsewhere. It does not call connect; whoever creates the channel
        /// decides its connection state. It also assigns the static logger, which every instance
        /// shares.
        /// </summary>
        public Giros(Channel channel)
        {
            this.channel = null;
            // The logger is static, so every constructor call reassigns the value shared by all
            // instances.
            logger = LogSocketListener.getInstance();
            this.channel = channel;
        }

        /// <summary>
        /// Creates its own Channel and connects it at once, unlike the other constructor. There is
        /// no catch here, so an exception from connect leaves the constructor.
        /// </summary>
        public Giros(string host, int port)
        {
            channel = null;
            logger = LogSocketListener.getInstance();
            channel = new Channel(host, port);
            // Logged before connect, so this line appears even when the connection attempt then
            // fails.
            logger.log("" + this.getClass() + " " + "Conectando ");
            channel.connect();
        }

        public virtual OficinaGiroDTO[] getOficinas()
        {
            // Stays null when there is no reply, when field 39 is not "00", or when an exception
            // is caught before the array is built.
            OficinaGiroDTO[] oficinaGiroDtoArray = null;
            try
            {
                ISOMsg requestMsg = new ISOMsg();
                requestMsg.setMTI("0220");
                requestMsg.set(new ISOField(3, "660001"));
                // Field 7 carries the current date and time as formatted by jPOS ISODate.
                requestMsg.set(new ISOField(7, ISODate.getDateTime(new Date())));
                ISOMsg responseMsg = this.channel.sendAndReceive(requestMsg);
                // Field 39 holds the ISO 8583 response code. Only "00" leads to parsing; any other
                // code returns null with no reason given.
                if (responseMsg != null && responseMsg.getString(39).Equals("00"))
                {
                    // Field 63 holds entries separated by "|". Each entry is "code;description".
                    string[] strArray = StringUtil.separar(responseMsg.getString(63), "|");
                    logger.log(responseMsg.getString(63));
                    // The array is one shorter than the split. If separar yields three segments,
                    // only the first two become DTOs and the last is never read.
                    oficinaGiroDtoArray = new OficinaGiroDTO[strArray.Length - 1];
                    for (int index = 0; index < strArray.Length - 1; ++index)
                    {
                        OficinaGiroDTO oficinaGiroDto = new OficinaGiroDTO();
                        // Each entry is split twice, once for the code at index 0 and once for the
                        // description at index 1.
                        oficinaGiroDto.setCodigo(StringUtil.separar(strArray[index], ";")[0]);
                        oficinaGiroDto.setDescripcion(StringUtil.separar(strArray[index], ";")[1]);
                        oficinaGiroDtoArray[index] = oficinaGiroDto;
                    }
                }
            }
            catch (System.Exception ex)
            {
                // Converts the caught .NET exception to a java.lang.Exception. When it does not
                // map to one, the original is rethrown unchanged. Otherwise it is only printed,
                // and the method returns its current result.
                Exception exception = ByteCodeHelper.MapException<Exception>(ex, ByteCodeHelper.MapFlags.None);
                if (exception == null)
                    throw;
                exception.printStackTrace(logger.getPrintStream());
            }
            finally
            {
                // Runs after success and failure alike, so the channel is disconnected after every
                // call to this method.
                if (this.channel != null)
                {
                    try
                    {
                        this.channel.disconnect();
                    }
                    catch (IOException ex)
                    {
                        // A disconnect failure is logged at SEVERE through java.util.logging
                        // instead of the socket logger, and the result is still returned.
                        Logger.getLogger(Class.forName("com.bridator.obdarix.Giros").getName()).log(Level.SEVERE, null, ex);
                    }
                }
            }

            return oficinaGiroDtoArray;
        }

        /// <summary>
        /// Same request and parsing path as getOficinas, but it sends the origin office code and no
        /// timestamp.
        /// </summary>
        public virtual OficinaGiroDTO[] getOficinasDestino(string codigoOficina)
        {
            OficinaGiroDTO[] oficinaGiroDtoArray = null;
            try
            {
                ISOMsg requestMsg = new ISOMsg();
                requestMsg.setMTI("0220");
                requestMsg.set(new ISOField(3, "660002"));
                // The office code is trimmed before it goes into field 42. A null codigoOficina
                // fails here inside the try, so the method returns null.
                requestMsg.set(new ISOField(42, codigoOficina.Trim()));
                ISOMsg responseMsg = this.channel.sendAndReceive(requestMsg);
                if (responseMsg != null && responseMsg.getString(39).Equals("00"))
                {
                    string[] strArray = StringUtil.separar(responseMsg.getString(63), "|");
                    logger.log(responseMsg.getString(63));
                    // As in getOficinas, the last "|" segment of field 63 is skipped.
                    oficinaGiroDtoArray = new OficinaGiroDTO[strArray.Length - 1];
                    for (int index = 0; index < strArray.Length - 1; ++index)
                    {
                        OficinaGiroDTO oficinaGiroDto = new OficinaGiroDTO();
                        oficinaGiroDto.setCodigo(StringUtil.separar(strArray[index], ";")[0]);
                        oficinaGiroDto.setDescripcion(StringUtil.separar(strArray[index], ";")[1]);
                        oficinaGiroDtoArray[index] = oficinaGiroDto;
                    }
                }
            }
            catch (System.Exception ex)
            {
                Exception exception = ByteCodeHelper.MapException<Exception>(ex, ByteCodeHelper.MapFlags.None);
                // Exceptions that do not map are rethrown; mapped ones are printed, and null or
                // the array built so far is returned.
                if (exception == null)
                    throw;
                exception.printStackTrace(logger.getPrintStream());
            }
            finally
            {
                if (this.channel != null)
                {
                    try
                    {
                        // Disconnects here too, so the channel is closed after every call.
                        this.channel.disconnect();
                    }
                    catch (IOException ex)
                    {
                        Logger.getLogger(Class.forName("com.bridator.obdarix.Giros").getName()).log(Level.SEVERE, null, ex);
                    }
                }
            }

            return oficinaGiroDtoArray;
        }

        public virtual CotizacionDTO cotizar(
          string idOficinaRem,
          string idOficinaDest,
          int valor,
          bool cargos)
        {
            // The flag is turned into 0 or 1 and then back into "0" or "1" for field 63.
            int num = cargos ? 1 : 0;
            CotizacionDTO cotizacionDto = null;
            try
            {
                ISOMsg requestMsg = new ISOMsg();
                requestMsg.setMTI("0220");
                requestMsg.set(new ISOField(3, "660003"));
                requestMsg.set(new ISOField(7, ISODate.getDateTime(new Date())));
                // Field 63 joins four values with ":". For example, offices "01" and "07", valor
                // 50000 and cargos true give "01:07:50000:1".
                requestMsg.set(new ISOField(63, idOficinaRem + ":" + idOficinaDest + ":" + valor + ":" + (num == 0 ? "0" : "1")));
                ISOMsg responseMsg = this.channel.sendAndReceive(requestMsg);
                if (responseMsg != null && responseMsg.getString(39).Equals("00"))
                {
                    string[] strArray = StringUtil.separar(responseMsg.getString(63), "|");
                    // The DTO exists before any number is parsed. If parsing strArray[2] fails,
                    // the caught exception leaves a DTO with only the giro and flete values set,
                    // and that DTO is returned.
                    cotizacionDto = new CotizacionDTO();
                    // The reply holds five amounts separated by "|", in a fixed order: giro,
                    // flete, otros, otros1, total.
                    cotizacionDto.setValorGiro(Double.parseDouble(strArray[0]));
                    cotizacionDto.setValorFlete(Double.parseDouble(strArray[1]));
                    cotizacionDto.setValorOtros(Double.parseDouble(strArray[2]));
                    cotizacionDto.setValorOtros1(Double.parseDouble(strArray[3]));
                    cotizacionDto.setValorTotal(Double.parseDouble(strArray[4]));
                }
            }
            catch (System.Exception ex)
            {
                Exception exception = ByteCodeHelper.MapException<Exception>(ex, ByteCodeHelper.MapFlags.None);
                if (exception == null)
                    throw;
                exception.printStackTrace(logger.getPrintStream());
            }
            finally
            {
                if (this.channel != null)
                {
                    try
                    {
                        // Disconnects after the quote, successful or not.
                        this.channel.disconnect();
                    }
                    catch (IOException ex)
                    {
                        Logger.getLogger(Class.forName("com.bridator.obdarix.Giros").getName()).log(Level.SEVERE, null, ex);
                    }
                }
            }

            return cotizacionDto;
        }

        public virtual ResponseGiroDTO crearGiro(
          GiroDTO giroDTO,
          UsuarioDTO usuarioDTO)
        {
            ResponseGiroDTO responseGiroDto = null;
            try
            {
                ISOMsg requestMsg = new ISOMsg();
                requestMsg.setMTI("0220");
                requestMsg.set(new ISOField(3, "660004"));
                int valor = (int)giroDTO.getValor() * 100;
                // Amounts are scaled by 100 and left-padded with zeros to 12 digits. For example,
                // a valor of 15000 becomes 1500000, sent as "000001500000".
                requestMsg.set(new ISOField(4, ISOUtil.zeropad(Integer.toString(valor), 12)));
                int flete = (int)giroDTO.getFlete() * 100;
                requestMsg.set(new ISOField(5, ISOUtil.zeropad(Integer.toString(flete), 12)));
                int otros = (int)giroDTO.getOtros() * 100;
                requestMsg.set(new ISOField(6, ISOUtil.zeropad(Integer.toString(otros), 12)));
                requestMsg.set(new ISOField(7, ISODate.getDateTime(new Date())));
                // Fields 32, 41, 42 and 43 carry the user's commerce, terminal, point-of-sale and
                // clave values, and the same layout is used in pagaGiro and both annulment
                // methods.
                requestMsg.set(new ISOField(32, usuarioDTO.getComercioId()));
                requestMsg.set(new ISOField(41, usuarioDTO.getTerminalId()));
                requestMsg.set(new ISOField(42, usuarioDTO.getPuntodeventaId()));
                requestMsg.set(new ISOField(43, usuarioDTO.getClave()));
                // Sender, recipient and the whole transfer go into fields 61, 62 and 63 as the
                // text their own ToString methods produce.
                requestMsg.set(new ISOField(61, giroDTO.getRemitente().ToString()));
                requestMsg.set(new ISOField(62, giroDTO.getDestinatario().ToString()));
                requestMsg.set(new ISOField(63, giroDTO.ToString()));
                ISOMsg responseMsg = this.channel.sendAndReceive(requestMsg);
                // Any reply yields a DTO with its state set, so callers must check estado instead
                // of testing for null.
                if (responseMsg != null)
                {
                    responseGiroDto = new ResponseGiroDTO();
                    responseGiroDto.setEstado(responseMsg.getString(39));
                    if (responseMsg.getString(39).Equals("00"))
                    {
                        // On approval, field 62 holds four values separated by ":": transfer id,
                        // invoice, transfer key and resolution, in that order. Field 37 supplies
                        // the transaction id.
                        string[] strArray = StringUtil.separar(responseMsg.getString(62), ":");
                        responseGiroDto.setIdTransaccion(responseMsg.getString(37));
                        responseGiroDto.setIdGiro(strArray[0]);
                        responseGiroDto.setFactura(strArray[1]);
                        responseGiroDto.setClaveGiro(strArray[2]);
                        responseGiroDto.setResolucion(strArray[3]);
                    }
                    else
                        responseGiroDto.setError(responseMsg.getString(123));
                }
            }
            catch (System.Exception ex)
            {
                Exception exception = ByteCodeHelper.MapException<Exception>(ex, ByteCodeHelper.MapFlags.None);
                if (exception == null)
                    throw;
                exception.printStackTrace(logger.getPrintStream());
            }
            finally
            {
                if (this.channel != null)
                {
                    try
                    {
                        // Disconnects after the call, whatever the outcome.
                        this.channel.disconnect();
                    }
                    catch (IOException ex)
                    {
                        Logger.getLogger(Class.forName("com.bridator.obdarix.Giros").getName()).log(Level.SEVERE, null, ex);
                    }
                }
            }

            return responseGiroDto;
        }

        public virtual ResponseGiroDTO consultarGiro(
          string documento,
          string pin)
        {
            ResponseGiroDTO responseGiroDto = null;
            try
            {
                ISOMsg requestMsg = new ISOMsg();
                requestMsg.setMTI("0220");
                requestMsg.set(new ISOField(3, "660005"));
                requestMsg.set(new ISOField(7, ISODate.getDateTime(new Date())));
                // The trace number in field 11 is a fixed "1" here, not taken from a user.
                requestMsg.set(new ISOField(11, "1"));
                // The pin travels in field 63 and the document in field 123, the reverse of the
                // fields the reply uses.
                requestMsg.set(new ISOField(63, pin));
                requestMsg.set(new ISOField(123, documento));
                ISOMsg responseMsg = this.channel.sendAndReceive(requestMsg);
                // Unlike crearGiro, a rejected query returns null, so a caller cannot tell a
                // rejection from a lost reply.
                if (responseMsg != null && responseMsg.getString(39).Equals("00"))
                {
                    // Field 63 of the reply is split on ";" and read by position. Indices 0 to 2
                    // are error, transfer id and amount. Indices 3 to 6 are not read.
                    string[] str = StringUtil.separar(responseMsg.getString(63), ";");
                    responseGiroDto = new ResponseGiroDTO();
                    responseGiroDto.setValor(str[2]);
                    responseGiroDto.setIdGiro(str[1]);
                    responseGiroDto.setEstado(responseMsg.getString(39));
                    responseGiroDto.setError(str[0]);
                    PersonaGiroDTO personaGiroDto1 = new PersonaGiroDTO();
                    // For the sender, the name is at index 8 and the document at 7. For the
                    // recipient the order flips, with the document at 9 and the name at 10.
                    personaGiroDto1.setNombres(str[8]);
                    personaGiroDto1.setNumDoc(str[7]);
                    responseGiroDto.setRemitente(personaGiroDto1);
                    PersonaGiroDTO personaGiroDto2 = new PersonaGiroDTO();
                    personaGiroDto2.setNumDoc(str[9]);
                    personaGiroDto2.setNombres(str[10]);
                    responseGiroDto.setDestinatario(personaGiroDto2);
                }
            }
            catch (System.Exception ex)
            {
                Exception exception = ByteCodeHelper.MapException<Exception>(ex, ByteCodeHelper.MapFlags.None);
                if (exception == null)
                    throw;
                exception.printStackTrace(logger.getPrintStream());
            }
            finally
            {
                if (this.channel != null)
                {
                    try
                    {
                        // Disconnects after the query, in every case.
                        this.channel.disconnect();
                    }
                    catch (IOException ex)
                    {
                        Logger.getLogger(Class.forName("com.bridator.obdarix.Giros").getName()).log(Level.SEVERE, null, ex);
                    }
                }
            }

            return responseGiroDto;
        }

        public virtual ResponseGiroDTO pagaGiro(
          UsuarioDTO usuarioDTO,
          string idGiro,
          string pin)
        {
            ResponseGiroDTO responseGiroDto = null;
            try
            {
                ISOMsg requestMsg = new ISOMsg();
                requestMsg.setMTI("0220");
                requestMsg.set(new ISOField(3, "660006"));
                requestMsg.set(new ISOField(7, ISODate.getDateTime(new Date())));
                // The same trace number is padded to 6 digits for field 11 and to 12 for field 37.
                // For example, trace 42 gives "000042" and "000000000042".
                requestMsg.set(new ISOField(11, ISOUtil.zeropad(Integer.toString(usuarioDTO.getTrace()), 6)));
                requestMsg.set(new ISOField(37, ISOUtil.zeropad(Integer.toString(usuarioDTO.getTrace()), 12)));
                requestMsg.set(new ISOField(32, usuarioDTO.getComercioId()));
                requestMsg.set(new ISOField(41, usuarioDTO.getTerminalId()));
                requestMsg.set(new ISOField(42, usuarioDTO.getPuntodeventaId()));
                requestMsg.set(new ISOField(43, usuarioDTO.getClave()));
                // Here the pin goes in field 62 and the transfer id in field 63.
                requestMsg.set(new ISOField(62, pin));
                requestMsg.set(new ISOField(63, idGiro));
                ISOMsg responseMsg = this.channel.sendAndReceive(requestMsg);
                // Any reply is copied into the DTO, whatever its code. State, transaction id and
                // error text are all set, and callers decide from estado.
                if (responseMsg != null)
                {
                    responseGiroDto = new ResponseGiroDTO();
                    responseGiroDto.setEstado(responseMsg.getString(39));
                    responseGiroDto.setIdTransaccion(responseMsg.getString(37));
                    responseGiroDto.setError(responseMsg.getString(123));
                }
            }
            catch (System.Exception ex)
            {
                Exception exception = ByteCodeHelper.MapException<Exception>(ex, ByteCodeHelper.MapFlags.None);
                if (exception == null)
                    throw;
                exception.printStackTrace(logger.getPrintStream());
            }
            finally
            {
                if (this.channel != null)
                {
                    try
                    {
                        // Disconnects after the payment request, success or not.
                        this.channel.disconnect();
                    }
                    catch (IOException ex)
                    {
                        Logger.getLogger(Class.forName("com.bridator.obdarix.Giros").getName()).log(Level.SEVERE, null, ex);
                    }
                }
            }

            return responseGiroDto;
        }

        public virtual string anularGiro(
          string idGiro,
          string traslado,
          string observaciones,
          UsuarioDTO dto)
        {
            // The result is the text from reply field 123 or the fixed message for a missing
            // reply. It stays null only when an exception is caught.
            string str = null;
            try
            {
                ISOMsg requestMsg = new ISOMsg();
                requestMsg.setMTI("0220");
                requestMsg.set(new ISOField(3, "660007"));
                requestMsg.set(new ISOField(7, ISODate.getDateTime(new Date())));
                // Unlike pagaGiro, field 11 gets the trace unpadded, so trace 42 is sent as "42",
                // while field 37 still gets 12 padded digits.
                requestMsg.set(new ISOField(11, Integer.toString(dto.getTrace())));
                requestMsg.set(new ISOField(32, dto.getComercioId()));
                requestMsg.set(new ISOField(37, ISOUtil.zeropad(Integer.toString(dto.getTrace()), 12)));
                requestMsg.set(new ISOField(41, dto.getTerminalId()));
                requestMsg.set(new ISOField(42, dto.getPuntodeventaId()));
                requestMsg.set(new ISOField(43, dto.getClave()));
                // Field 61 carries traslado, field 62 the transfer id and field 63 the
                // observations.
                requestMsg.set(new ISOField(61, traslado));
                requestMsg.set(new ISOField(62, idGiro));
                requestMsg.set(new ISOField(63, observaciones));
                ISOMsg responseMsg = this.channel.sendAndReceive(requestMsg);
                // Whatever the response code, the caller gets only field 123's text, so success
                // and failure are told apart from that text alone.
                str = responseMsg == null ? "HA OCURRIDO UN ERROR AL INTENTAR ANULAR EL GIRO" : responseMsg.getString(123);
            }
            catch (System.Exception ex)
            {
                Exception exception = ByteCodeHelper.MapException<Exception>(ex, ByteCodeHelper.MapFlags.None);
                if (exception == null)
                    throw;
                exception.printStackTrace(logger.getPrintStream());
            }
            finally
            {
                if (this.channel != null)
                {
                    try
                    {
                        // Disconnects after the annulment, in every case.
                        this.channel.disconnect();
                    }
                    catch (IOException ex)
                    {
                        Logger.getLogger(Class.forName("com.bridator.obdarix.Giros").getName()).log(Level.SEVERE, null, ex);
                    }
                }
            }

            return str;
        }

        public virtual string anularPagoGiro(
          string idGiro,
          UsuarioDTO dto)
        {
            string str = null;
            try
            {
                ISOMsg requestMsg = new ISOMsg();
                requestMsg.setMTI("0220");
                requestMsg.set(new ISOField(3, "660008"));
                requestMsg.set(new ISOField(7, ISODate.getDateTime(new Date())));
                // Same trace handling as anularGiro: unpadded in field 11 and padded to 12 digits
                // in field 37.
                requestMsg.set(new ISOField(11, Integer.toString(dto.getTrace())));
                requestMsg.set(new ISOField(32, dto.getComercioId()));
                requestMsg.set(new ISOField(37, ISOUtil.zeropad(Integer.toString(dto.getTrace()), 12)));
                requestMsg.set(new ISOField(41, dto.getTerminalId()));
                requestMsg.set(new ISOField(42, dto.getPuntodeventaId()));
                requestMsg.set(new ISOField(43, dto.getClave()));
                // Only the transfer id is sent, in field 62. No traslado or observations fields
                // are set.
                requestMsg.set(new ISOField(62, idGiro));
                ISOMsg responseMsg = this.channel.sendAndReceive(requestMsg);
                // Returns the same fixed message as anularGiro when there is no reply, so the text
                // does not show which annulment was attempted.
                str = responseMsg == null ? "HA OCURRIDO UN ERROR AL INTENTAR ANULAR EL GIRO" : responseMsg.getString(123);
            }
            catch (System.Exception ex)
            {
                Exception exception = ByteCodeHelper.MapException<Exception>(ex, ByteCodeHelper.MapFlags.None);
                if (exception == null)
                    throw;
                exception.printStackTrace(logger.getPrintStream());
            }
            finally
            {
                if (this.channel != null)
                {
                    try
                    {
                        // Disconnects after the payment annulment, success or not.
                        this.channel.disconnect();
                    }
                    catch (IOException ex)
                    {
                        Logger.getLogger(Class.forName("com.bridator.obdarix.Giros").getName()).log(Level.SEVERE, null, ex);
                    }
                }
            }

            return str;
        }

        public virtual PersonaGiroDTO consultarCliente(string cedula)
        {
            PersonaGiroDTO personaGiroDto = null;
            try
            {
                ISOMsg requestMsg = new ISOMsg();
                requestMsg.setMTI("0220");
                requestMsg.set(new ISOField(3, "660009"));
                requestMsg.set(new ISOField(7, ISODate.getDateTime(new Date())));
                // The trace value "000900" is fixed, and field 37 pads it to 12 digits.
                requestMsg.set(new ISOField(11, "000900"));
                requestMsg.set(new ISOField(37, ISOUtil.zeropad("000900", 12)));
                // The document number is trimmed. A null cedula fails inside the try, so the
                // method returns null.
                requestMsg.set(new ISOField(63, cedula.Trim()));
                ISOMsg responseMsg = this.channel.sendAndReceive(requestMsg);
                // Both a missing reply and a non-"00" code give null.
                if (responseMsg == null)
                {
                    personaGiroDto = null;
                }
                else
                {
                    if (responseMsg.getString(39).Equals("00"))
                    {
                        personaGiroDto = new PersonaGiroDTO();
                        // Client data arrives in field 123, split with separarComplex rather than
                        // separar.
                        string[] strArray = StringUtil.separarComplex(responseMsg.getString(123), ";");
                        personaGiroDto.setNumDoc(strArray[0]);
                        // Names join indices 2 and 3, and surnames join 4 and 5, each with one
                        // space. Index 1 is not read.
                        personaGiroDto.setNombres(strArray[2] + " " + strArray[3]);
                        personaGiroDto.setApellidos(strArray[4] + " " + strArray[5]);
                        personaGiroDto.setCelular(strArray[6]);
                    }
                }
            }
            catch (System.Exception ex)
            {
                Exception exception = ByteCodeHelper.MapException<Exception>(ex, ByteCodeHelper.MapFlags.None);
                if (exception == null)
                    throw;
                exception.printStackTrace(logger.getPrintStream());
            }
            finally
            {
                if (this.channel != null)
                {
                    try
                    {
                        // Disconnects after the lookup, whatever the outcome.
                        this.channel.disconnect();
                    }
                    catch (IOException ex)
                    {
                        Logger.getLogger(Class.forName("com.bridator.obdarix.Giros").getName()).log(Level.SEVERE, null, ex);
                    }
                }
            }

            return personaGiroDto;
        }

        public virtual CajaDTO consultarCaja(UsuarioDTO dto)
        {
            CajaDTO cajaDto = null;
            try
            {
                ISOMsg requestMsg = new ISOMsg();
                requestMsg.setMTI("0220");
                requestMsg.set(new ISOField(3, "660010"));
                requestMsg.set(new ISOField(7, ISODate.getDateTime(new Date())));
                // Uses the same fixed trace as consultarCliente; only the terminal id identifies
                // the caller.
                requestMsg.set(new ISOField(11, "000900"));
                requestMsg.set(new ISOField(37, ISOUtil.zeropad("000900", 12)));
                requestMsg.set(new ISOField(41, dto.getTerminalId()));
                ISOMsg responseMsg = this.channel.sendAndReceive(requestMsg);
                // The DTO is created before the reply is checked, so only an exception from
                // sendAndReceive leaves the result null.
                cajaDto = new CajaDTO();
                if (responseMsg != null)
                {
                    cajaDto.setEstado(responseMsg.getString(39));
                    if (responseMsg.getString(39).Equals("00"))
                    {
                        // Field 63 holds cash, limit and an armed flag separated by ":". The flag
                        // is true only when the third value is exactly "1".
                        string[] strArray = StringUtil.separar(responseMsg.getString(63), ":");
                        cajaDto.setEfectivo(strArray[0]);
                        cajaDto.setLimite(strArray[1]);
                        cajaDto.setArmado(strArray[2].Equals("1"));
                    }
                    else
                    {
                        cajaDto.setMensaje(responseMsg.getString(123));
                    }
                }
                else
                {
                    // A missing reply is reported in the DTO with state "99" and a fixed message
                    // rather than as null.
                    cajaDto.setEstado("99");
                    cajaDto.setMensaje("NO SE PUDO CONSULTAR LA CAJA/ERROR DEL SERVIDOR");
                }
            }
            catch (System.Exception ex)
            {
                Exception exception = ByteCodeHelper.MapException<Exception>(ex, ByteCodeHelper.MapFlags.None);
                if (exception == null)
                    throw;
                exception.printStackTrace(logger.getPrintStream());
            }
            finally
            {
                if (this.channel != null)
                {
                    try
                    {
                        // Disconnects after the cash query, in every case.
                        this.channel.disconnect();
                    }
                    catch (IOException ex)
                    {
                        Logger.getLogger(Class.forName("com.bridator.obdarix.Giros").getName()).log(Level.SEVERE, null, ex);
                    }
                }
            }

            return cajaDto;
        }

        /// <summary>
        /// The one channel every request method uses and then disconnects.
        /// </summary>
        private Channel channel;
        private GiroDTO giroDTO;
        /// <summary>
        /// Static, so all instances share it. Methods print exceptions and field 63 contents to it.
        /// </summary>
        private static LogSocketListener logger;
    }
}
