/*
 * Looks up payment agreements, lists invoices and posts payments by exchanging jPOS ISOMsg
 * requests over a Channel that the constructor opens. Every public method follows the same path:
 * it builds a message with MTI "0220", picks the operation through the processing code in field 3,
 * and calls channel.sendAndReceive once. It then maps response field 39 and a delimited payload
 * (field 63, or field 123 for the barcode lookup) into a DTO, and disconnects the channel in its
 * finally block. Connect runs only in the constructor and every method disconnects, so an
 * instance's connection serves only the first method called on it. Methods catch exceptions and
 * report failures through status codes in the returned DTO or, for some methods, a null return.
 */
using com.bridator.iso;
using com.bridator.obdarix.dto;
using com.bridator.obdarix.util;
using java.io;
using java.text;
using java.util.logging;
using org.jpos.iso;

namespace com.bridator.obdarix
{
    /// <summary>
    /// Holds one Channel per instance plus the process-wide logger. The constructor connects and
    /// every public method disconnects in its finally block, with no reconnect in between, so a
    /// fresh instance is needed for each request.
    /// </summary>
    public class RecaudoZenrolix : java.lang.Object
    {
        /// <summary>
        /// Assigned only in the constructor within this class; because it is internal, the finally
        /// blocks still test it for null before disconnecting.
        /// </summary>
        internal Channel channel;

        /// <summary>
        /// Connects eagerly. logger is fetched before the Channel is built so the connect messages
        /// can be written. Nothing here catches, so a failure in the Channel constructor or in
        /// connect propagates to the caller. logger is static, so each new instance reassigns the
        /// shared field from LogSocketListener.getInstance().
        /// </summary>
        public RecaudoZenrolix(string host, int port)
        {
            channel = null;
            logger = LogSocketListener.getInstance();
            channel = new Channel(host, port);
            logger.log(string.Concat(getClass(), " Conectando "));
            channel.connect();
            logger.log(string.Concat(getClass(), " Conectado "));
        }

        /// <summary>
        /// Looks up the agreement for a barcode using processing code 770011, the merchant id in
        /// field 32, the terminal id in field 41 and the barcode in field 63. The result is never
        /// null, and Estado reports the outcome. "0" means field 39 was "00" and field 123 was
        /// stored whole through setData. "1" means the server answered with another code, and field
        /// 123 becomes the message. "2" means no reply came back or an exception was caught.
        /// </summary>
        public virtual ConvenioCodigoBarrasDTO buscarConvenio(string barcode, UsuarioDTO usuarioDTO)
        {
            ConvenioCodigoBarrasDTO convenioCodigoBarrasDTO = null;
            try
            {
                ISOMsg iSOMsg = new ISOMsg();
                iSOMsg.setMTI("0220");
                iSOMsg.set(new ISOField(3, "770011"));
                // The system trace number is the fixed "000001" here and in every lookup in this
                // class; only the payment methods take it from the caller.
                iSOMsg.set(new ISOField(11, "000001"));
                iSOMsg.set(new ISOField(32, usuarioDTO.getComercioId()));
                iSOMsg.set(new ISOField(41, usuarioDTO.getTerminalId()));
                iSOMsg.set(new ISOField(63, barcode));
                // The single network round trip of the method. A null return is handled as "no
                // reply" in the else branch, separately from an exception, which goes to the catch
                // block.
                ISOMsg isoResponse = channel.sendAndReceive(iSOMsg);
                if (isoResponse != null)
                {
                    // Field 39 is read with no null check, so a response without it throws here
                    // and ends in the catch block with Estado "2".
                    if (isoResponse.getString(39).Equals("00"))
                    {
                        logger.log(isoResponse.getString(123));
                        logger.log("CONSTRUYE PARSER JSON");
                        convenioCodigoBarrasDTO = new ConvenioCodigoBarrasDTO();
                        convenioCodigoBarrasDTO.setData(isoResponse.getString(123));
                        logger.log("CONVENIO " + convenioCodigoBarrasDTO);
                        // Estado "0" is set after setData, so if storing field 123 throws, the
                        // catch block replaces the whole DTO with one holding Estado "2".
                        convenioCodigoBarrasDTO.setEstado("0");
                    }
                    else
                    {
                        convenioCodigoBarrasDTO = new ConvenioCodigoBarrasDTO();
                        convenioCodigoBarrasDTO.setEstado("1");
                        convenioCodigoBarrasDTO.setMessage(isoResponse.getString(123));
                    }
                }
                else
                {
                    // A null reply and a caught exception both give Estado "2". Their messages
                    // differ only by the leading "*", which is the one way a caller can tell them
                    // apart.
                    convenioCodigoBarrasDTO = new ConvenioCodigoBarrasDTO();
                    convenioCodigoBarrasDTO.setEstado("2");
                    convenioCodigoBarrasDTO.setMessage("*OCURRIO UN ERROR ESPERANDO RESPUESTA DEL SERVIDOR ");
                }
            }
            catch (System.Exception exception)
            {
                convenioCodigoBarrasDTO = new ConvenioCodigoBarrasDTO();
                convenioCodigoBarrasDTO.setEstado("2");
                convenioCodigoBarrasDTO.setMessage("OCURRIO UN ERROR ESPERANDO RESPUESTA DEL SERVIDOR");
                // The stack trace goes to the LogSocketListener print stream, not to
                // java.util.logging.
                java.lang.Throwable.instancehelper_printStackTrace(exception, logger.getPrintStream());
            }
            finally
            {
                // Disconnect runs on every path, success or failure. An IOException from
                // disconnect is logged at SEVERE through java.util.logging and swallowed, so it
                // never replaces the value being returned. Each method below ends with this same
                // block.
                if (channel != null)
                {
                    try
                    {
                        channel.disconnect();
                    }
                    catch (IOException iOException)
                    {
                        Logger.getLogger(typeof(RecaudoZenrolix).FullName).log(Level.SEVERE, null, iOException);
                    }
                }
            }
            return convenioCodigoBarrasDTO;
        }

        /// <summary>
        /// Looks up an agreement by its IAC code using processing code 383839, the IAC in field 62
        /// and the terminal in field 41. The returned DTO is never null. IdError is "0" on success,
        /// "1" when the server rejected the request (with field 63 as the message), and "2" when no
        /// reply arrived or sending or parsing threw.
        /// </summary>
        public virtual RecaudoZenrolixDTO consultarConvenioIAC(string iac, string idTerminal)
        {
            RecaudoZenrolixDTO recaudoZenrolixDTO = new RecaudoZenrolixDTO();
            try
            {
                ISOMsg iSOMsg = new ISOMsg();
                iSOMsg.setMTI("0220");
                iSOMsg.set(new ISOField(3, "383839"));
                iSOMsg.set(new ISOField(11, "000001"));
                iSOMsg.set(new ISOField(62, iac));
                iSOMsg.set(new ISOField(41, idTerminal));
                ISOMsg isoResponse = channel.sendAndReceive(iSOMsg);
                if (isoResponse != null)
                {
                    if (isoResponse.getString(39).Equals("00"))
                    {
                        // IdError becomes "0" before the payload is parsed. If a position below is
                        // missing, or position 13 is not an integer, control passes to the catch.
                        // The catch overwrites IdError with "2" but leaves the fields already
                        // filled on the DTO.
                        recaudoZenrolixDTO.setIdError("0");
                        // Field 63 is a ":"-separated record read by position. 0 is the
                        // consecutive number, 1 the entity, 2 the office, 3 the agreement code, 4
                        // the IAC and 5 the name. 6 and 7 are the destination account type and
                        // number, 8 to 12 are flags, 13 is the days to due date, and 14 and 15 are
                        // the collecting account number and type. At least 16 pieces are needed.
                        string[] datoSeparado = StringUtil.separar(isoResponse.getString(63), ":");
                        recaudoZenrolixDTO.setConsecutivo(datoSeparado[0]);
                        recaudoZenrolixDTO.setCodigoEntidad(datoSeparado[1]);
                        recaudoZenrolixDTO.setCodigoOficina(datoSeparado[2]);
                        recaudoZenrolixDTO.setCodigoConvenio(datoSeparado[3]);
                        recaudoZenrolixDTO.setCodigoIAC(datoSeparado[4]);
                        recaudoZenrolixDTO.setNombreConvenio(datoSeparado[5]);
                        recaudoZenrolixDTO.setTipoCuentaDestino(datoSeparado[6]);
                        recaudoZenrolixDTO.setNumeroCuentaDestino(datoSeparado[7]);
                        // Each flag is true only for the exact text "1"; "0", "" or any other
                        // value gives false. If positions 8 to 12 read 1, 0, 0, 1, 0, then
                        // mayorValor and valorExacto become true and the other three false.
                        recaudoZenrolixDTO.setMayorValor(datoSeparado[8].Equals("1"));
                        recaudoZenrolixDTO.setMenorValor(datoSeparado[9].Equals("1"));
                        recaudoZenrolixDTO.setValorCeros(datoSeparado[10].Equals("1"));
                        recaudoZenrolixDTO.setValorExacto(datoSeparado[11].Equals("1"));
                        recaudoZenrolixDTO.setValidaFecha(datoSeparado[12].Equals("1"));
                        // java.lang.Integer.parseInt accepts only an optionally signed decimal
                        // integer, with no trimming. "30" gives 30, but "" or " 30" throws
                        // NumberFormatException and the result falls to IdError "2".
                        recaudoZenrolixDTO.setCantidadDiasVencimiento(java.lang.Integer.parseInt(datoSeparado[13]));
                        recaudoZenrolixDTO.setNumeroCuentaRecaudadora(datoSeparado[14]);
                        recaudoZenrolixDTO.setTipoCuentaRecaudadora(datoSeparado[15]);
                    }
                    else
                    {
                        recaudoZenrolixDTO.setIdError("1");
                        // The rejection text comes from field 63 here, whereas buscarConvenio
                        // reads its text from field 123.
                        recaudoZenrolixDTO.setMensaje(isoResponse.getString(63));
                        logger.log(string.Concat(getClass(), isoResponse.getString(63)));
                    }
                }
                else
                {
                    recaudoZenrolixDTO.setIdError("2");
                    recaudoZenrolixDTO.setMensaje("ERROR REALIZANDO LA CONSULTA DE CONVENIO");
                    logger.log(string.Concat(getClass(), " ERROR REALIZANDO LA CONSULTA DE CONVENIO "));
                }
            }
            catch (System.Exception exception)
            {
                // The stack trace goes to the logger stream and a fixed notice to standard output.
                // The DTO gets the same IdError "2" and message as a null reply, so the caller
                // can't tell the two cases apart.
                java.lang.Throwable.instancehelper_printStackTrace(exception, logger.getPrintStream());
                Logger.getLogger(getClass().getName() + java.lang.Throwable.instancehelper_getMessage(exception));
                java.lang.System.@out.println("Excepción controlada en [RecaudoZenrolix]");
                recaudoZenrolixDTO.setIdError("2");
                recaudoZenrolixDTO.setMensaje("ERROR REALIZANDO LA CONSULTA DE CONVENIO");
            }
            finally
            {
                if (channel != null)
                {
                    try
                    {
                        channel.disconnect();
                    }
                    catch (IOException iOException)
                    {
                        Logger.getLogger(typeof(RecaudoZenrolix).FullName).log(Level.SEVERE, null, iOException);
                    }
                }
            }
            return recaudoZenrolixDTO;
        }

        /// <summary>
        /// Requests the invoice list for the id in field 32 under processing code 880009, with
        /// field 7 set by ISODate.getDateTime, the current time as MMddHHmmss. It returns null when
        /// the reply is null, when field 39 isn't "00", or when an exception occurs before the
        /// array is built, so callers must check for null.
        /// </summary>
        public virtual FacturaDTO[] reporte(UsuarioDTO dto)
        {
            FacturaDTO[] facturaDTOs = null;
            try
            {
                ISOMsg iSOMsg = new ISOMsg();
                iSOMsg.setMTI("0220");
                iSOMsg.set(new ISOField(3, "880009"));
                iSOMsg.set(new ISOField(7, ISODate.getDateTime(new java.util.Date())));
                // ISOUtil.zeropad left-pads with zeros to the given length, so "1" becomes
                // "000001".
                iSOMsg.set(new ISOField(11, ISOUtil.zeropad("1", 6)));
                iSOMsg.set(new ISOField(32, dto.getInpeId()));
                ISOMsg isoMensajeRespuesta = channel.sendAndReceive(iSOMsg);
                // The && short-circuits, so getString(39) is only called on a non-null reply; a
                // missing field 39 still throws into the catch, which leaves the result null.
                if (isoMensajeRespuesta != null && isoMensajeRespuesta.getString(39).Equals("00"))
                {
                    // Field 63 separates records with "@" and the fields within a record with "|".
                    // consultarConveniosCodBarras nests the other way round, splitting records on
                    // ":" and fields on "@". Each record needs seven fields (stub, agreement, two
                    // references, date, value and state), kept as the server's strings.
                    string[] respuesta = StringUtil.separar(isoMensajeRespuesta.getString(63), "@");
                    // The array is assigned before the loop, so an exception on a short record
                    // leaves it in place. With three records where the second has only five
                    // fields, the method returns an array whose first slot is filled and whose
                    // second and third slots are null.
                    facturaDTOs = new FacturaDTO[respuesta.Length];
                    for (int i = 0; i < respuesta.Length; i++)
                    {
                        string[] datos = StringUtil.separarComplex(respuesta[i], "|");
                        FacturaDTO factura = new FacturaDTO();
                        factura.setTalon(datos[0]);
                        factura.setConvenio(datos[1]);
                        factura.setReferencia1(datos[2]);
                        factura.setReferencia2(datos[3]);
                        factura.setFecha(datos[4]);
                        factura.setValor(datos[5]);
                        factura.setEstado(datos[6]);
                        facturaDTOs[i] = factura;
                    }
                }
            }
            catch (System.Exception exception)
            {
                // The catch only prints the stack trace; facturaDTOs keeps whatever it held at
                // that moment, null or the partly filled array.
                java.lang.Throwable.instancehelper_printStackTrace(exception, logger.getPrintStream());
            }
            finally
            {
                if (channel != null)
                {
                    try
                    {
                        channel.disconnect();
                    }
                    catch (IOException iOException)
                    {
                        Logger.getLogger(typeof(RecaudoZenrolix).FullName).log(Level.SEVERE, null, iOException);
                    }
                }
            }
            return facturaDTOs;
        }

        /// <summary>
        /// Lists barcode agreements with processing code 7782, sending only the time stamp and
        /// trace number. The result is never null. On success it holds one entry per agreement,
        /// each with CodRespuesta "00". A rejection gives a single entry carrying the server's
        /// field 39 code and field 63 text. A null reply or any exception gives a single entry with
        /// code "99".
        /// </summary>
        public virtual ConsultarConveniosRecaudoAlternoDTO[] consultarConveniosCodBarras()
        {
            ConsultarConveniosRecaudoAlternoDTO[] consultarConveniosRecaudoAlternoDTOs = null;
            try
            {
                ISOMsg iSOMsg = new ISOMsg();
                iSOMsg.setMTI("0220");
                iSOMsg.set(new ISOField(3, "7782"));
                iSOMsg.set(new ISOField(7, ISODate.getDateTime(new java.util.Date())));
                iSOMsg.set(new ISOField(11, ISOUtil.zeropad("1", 6)));
                ISOMsg isoMsg = channel.sendAndReceive(iSOMsg);
                if (isoMsg != null)
                {
                    if (isoMsg.getString(39).Equals("00"))
                    {
                        // Records in field 63 are split on ":", and each record on "@" into code
                        // and name. Pieces after the second are ignored. A record with fewer than
                        // two pieces throws, and the catch turns the whole result into the single
                        // "99" entry.
                        string[] respuesta = StringUtil.separar(isoMsg.getString(63), ":");
                        consultarConveniosRecaudoAlternoDTOs = new ConsultarConveniosRecaudoAlternoDTO[respuesta.Length];
                        for (int i = 0; i < respuesta.Length; i++)
                        {
                            string[] datos = StringUtil.separarComplex(respuesta[i], "@");
                            ConsultarConveniosRecaudoAlternoDTO convenio = new ConsultarConveniosRecaudoAlternoDTO();
                            convenio.setCodigoConvenio(datos[0]);
                            convenio.setNombreConvenio(datos[1]);
                            // A one-element array comes back for failures too, so array length
                            // alone never signals success; callers test CodRespuesta on the first
                            // element.
                            convenio.setCodRespuesta("00");
                            consultarConveniosRecaudoAlternoDTOs[i] = convenio;
                        }
                    }
                    else if (isoMsg.getString(39) != null)
                    {
                        // On rejection the server's own field 39 code and field 63 text pass
                        // through unchanged, so CodRespuesta here can be any code the server
                        // sends.
                        consultarConveniosRecaudoAlternoDTOs = new ConsultarConveniosRecaudoAlternoDTO[1];
                        consultarConveniosRecaudoAlternoDTOs[0] = new ConsultarConveniosRecaudoAlternoDTO();
                        consultarConveniosRecaudoAlternoDTOs[0].setCodRespuesta(isoMsg.getString(39));
                        consultarConveniosRecaudoAlternoDTOs[0].setMensaje(isoMsg.getString(63));
                    }
                    else
                    {
                        consultarConveniosRecaudoAlternoDTOs = new ConsultarConveniosRecaudoAlternoDTO[1];
                        consultarConveniosRecaudoAlternoDTOs[0] = new ConsultarConveniosRecaudoAlternoDTO();
                        consultarConveniosRecaudoAlternoDTOs[0].setCodRespuesta("99");
                        consultarConveniosRecaudoAlternoDTOs[0].setMensaje("Ocurrio un error durante la transaccion [RC1]");
                    }
                }
                else
                {
                    consultarConveniosRecaudoAlternoDTOs = new ConsultarConveniosRecaudoAlternoDTO[1];
                    consultarConveniosRecaudoAlternoDTOs[0] = new ConsultarConveniosRecaudoAlternoDTO();
                    consultarConveniosRecaudoAlternoDTOs[0].setCodRespuesta("99");
                    consultarConveniosRecaudoAlternoDTOs[0].setMensaje("No se establecio comunicacion");
                }
            }
            catch (System.Exception exception)
            {
                // The catch replaces any partly built array with the single "99" entry, so a
                // caller never sees a half-filled list from this method, unlike reporte. The
                // result is identical to the one for a null reply.
                consultarConveniosRecaudoAlternoDTOs = new ConsultarConveniosRecaudoAlternoDTO[1];
                consultarConveniosRecaudoAlternoDTOs[0] = new ConsultarConveniosRecaudoAlternoDTO();
                consultarConveniosRecaudoAlternoDTOs[0].setCodRespuesta("99");
                consultarConveniosRecaudoAlternoDTOs[0].setMensaje("No se establecio comunicacion");
                // This stack trace is printed without the logger stream, unlike buscarConvenio,
                // consultarConvenioIAC and reporte.
                java.lang.Throwable.instancehelper_printStackTrace(exception);
            }
            finally
            {
                if (channel != null)
                {
                    try
                    {
                        channel.disconnect();
                    }
                    catch (IOException iOException)
                    {
                        Logger.getLogger(typeof(RecaudoZenrolix).FullName).log(Level.SEVERE, null, iOException);
                    }
                }
            }
            return consultarConveniosRecaudoAlternoDTOs;
        }

        /// <summary>
        /// Fetches the full agreement record by id under processing code 7783. The id is trimmed
        /// before it goes into field 62, so a null id throws and yields code "99". CodRespuesta is
        /// "00" on success. On a rejection it is the server's field 39 code, with field 63 as the
        /// message. It is "99" when field 63 is missing on a rejection, when there is no reply, or
        /// when an exception occurs.
        /// </summary>
        public virtual InformacionConvenioDTO consultarInfoConvenioIdConvenio(string idConvenio)
        {
            InformacionConvenioDTO informacionConvenioDTO = new InformacionConvenioDTO();
            try
            {
                ISOMsg req = new ISOMsg();
                req.setMTI("0220");
                req.set(new ISOField(3, "7783"));
                // Field 7 uses ISODate.getDateTime (MMddHHmmss) here. The
                // consultarInfoConvenioCodConvenio overloads and consultarInfoConvenioIACConvenio
                // send ISODate.getTime (HHmmss) instead.
                req.set(new ISOField(7, ISODate.getDateTime(new java.util.Date())));
                req.set(new ISOField(11, ISOUtil.zeropad("1", 6)));
                req.set(new ISOField(62, idConvenio.Trim()));
                ISOMsg mensajeRespuesta = channel.sendAndReceive(req);
                if (mensajeRespuesta != null)
                {
                    if (mensajeRespuesta.getString(39).Equals("00"))
                    {
                        // Field 63 holds 21 "@"-separated positions (0 to 20), copied as strings.
                        // 0 to 7 are identifiers and accounts. 8 to 11 are the control and name of
                        // reference 1, then of reference 2. 12 to 15 are the amount flags, 16 is
                        // date validation, 17 the days to due date, 18 and 19 the collecting
                        // account, and 20 the server's current date. Fewer than 21 pieces throws
                        // and yields "99", but fields already copied stay on the DTO.
                        string[] datosDesubModulo = StringUtil.separar(mensajeRespuesta.getString(63), "@");
                        informacionConvenioDTO.setConsecutivo(datosDesubModulo[0]);
                        informacionConvenioDTO.setCodigoEntidad(datosDesubModulo[1]);
                        informacionConvenioDTO.setCodigoOficina(datosDesubModulo[2]);
                        informacionConvenioDTO.setCodigoConvenio(datosDesubModulo[3]);
                        informacionConvenioDTO.setCodigoIAC(datosDesubModulo[4]);
                        informacionConvenioDTO.setNombreConvenio(datosDesubModulo[5]);
                        informacionConvenioDTO.setTipoCuentaDestino(datosDesubModulo[6]);
                        informacionConvenioDTO.setNumeroCuentaDestino(datosDesubModulo[7]);
                        informacionConvenioDTO.setControlRef1(datosDesubModulo[8]);
                        informacionConvenioDTO.setNombreRef1(datosDesubModulo[9]);
                        informacionConvenioDTO.setControlRef2(datosDesubModulo[10]);
                        // NombreRef2 comes from position 11 only when the ControlRef2 piece at 10
                        // is non-null; otherwise it is set to "". Position 13 gets the same
                        // null-to-"" handling. The other lookups below copy these positions
                        // without such checks.
                        if (datosDesubModulo[10] != null)
                        {
                            informacionConvenioDTO.setNombreRef2(datosDesubModulo[11]);
                        }
                        else
                        {
                            informacionConvenioDTO.setNombreRef2("");
                        }
                        informacionConvenioDTO.setPermiteMayorValor(datosDesubModulo[12]);
                        if (datosDesubModulo[13] != null)
                        {
                            informacionConvenioDTO.setPermiteMenorValor(datosDesubModulo[13]);
                        }
                        else
                        {
                            informacionConvenioDTO.setPermiteMenorValor("");
                        }
                        informacionConvenioDTO.setPermiteValorenCeros(datosDesubModulo[14]);
                        informacionConvenioDTO.setPermiteValorExacto(datosDesubModulo[15]);
                        informacionConvenioDTO.setValidaFechas(datosDesubModulo[16]);
                        informacionConvenioDTO.setCantidadDiasVencimiento(datosDesubModulo[17]);
                        informacionConvenioDTO.setNumeroCuentaRecaudadora(datosDesubModulo[18]);
                        informacionConvenioDTO.setTipoCuentaRecaudadora(datosDesubModulo[19]);
                        informacionConvenioDTO.setFechaActual(datosDesubModulo[20]);
                        // "00" is set last, after all 21 positions were copied without error, so a
                        // CodRespuesta of "00" means the DTO is fully populated.
                        informacionConvenioDTO.setCodRespuesta("00");
                    }
                    else if (mensajeRespuesta.getString(39) == null || mensajeRespuesta.getString(63) == null)
                    {
                        informacionConvenioDTO.setCodRespuesta("99");
                        informacionConvenioDTO.setMensaje("Ocurrio un problema durante la transaccion");
                    }
                    else
                    {
                        // On a rejection the server's code and text pass through unchanged, so
                        // CodRespuesta may be any code the server sends, not only "00" or "99".
                        informacionConvenioDTO.setCodRespuesta(mensajeRespuesta.getString(39));
                        informacionConvenioDTO.setMensaje(mensajeRespuesta.getString(63));
                    }
                }
                else
                {
                    informacionConvenioDTO.setCodRespuesta("99");
                    informacionConvenioDTO.setMensaje("No se establecio comunicacion del servidor");
                }
            }
            catch (System.Exception exception)
            {
                informacionConvenioDTO.setCodRespuesta("99");
                // Only this lookup appends the exception's own message after "transaccion :"; the
                // other agreement lookups use a fixed text.
                informacionConvenioDTO.setMensaje("Ocurrio un problema durante la transaccion :" + java.lang.Throwable.instancehelper_getMessage(exception));
                java.lang.Throwable.instancehelper_printStackTrace(exception);
            }
            finally
            {
                if (channel != null)
                {
                    try
                    {
                        channel.disconnect();
                    }
                    catch (IOException iOException)
                    {
                        Logger.getLogger(typeof(RecaudoZenrolix).FullName).log(Level.SEVERE, null, iOException);
                    }
                }
            }
            return informacionConvenioDTO;
        }

        /// <summary>
        /// Same request and parsing as consultarInfoConvenioIdConvenio, with these differences:
        /// processing code 7784, the code sent untrimmed in field 62, field 7 from ISODate.getTime
        /// (HHmmss), and no null substitution for positions 11 and 13. The "- null" suffix sets
        /// this method's missing-field message apart from the others.
        /// </summary>
        public virtual InformacionConvenioDTO consultarInfoConvenioCodConvenio(string codigoConvenio)
        {
            InformacionConvenioDTO informacionConvenioDTO = new InformacionConvenioDTO();
            try
            {
                ISOMsg req = new ISOMsg();
                req.setMTI("0220");
                req.set(new ISOField(3, "7784"));
                req.set(new ISOField(7, ISODate.getTime(new java.util.Date())));
                req.set(new ISOField(11, ISOUtil.zeropad("1", 6)));
                req.set(new ISOField(62, codigoConvenio));
                ISOMsg mensajeRespuesta = channel.sendAndReceive(req);
                if (mensajeRespuesta != null)
                {
                    if (mensajeRespuesta.getString(39).Equals("00"))
                    {
                        string[] datosDesubModulo = StringUtil.separar(mensajeRespuesta.getString(63), "@");
                        informacionConvenioDTO.setConsecutivo(datosDesubModulo[0]);
                        informacionConvenioDTO.setCodigoEntidad(datosDesubModulo[1]);
                        informacionConvenioDTO.setCodigoOficina(datosDesubModulo[2]);
                        informacionConvenioDTO.setCodigoConvenio(datosDesubModulo[3]);
                        informacionConvenioDTO.setCodigoIAC(datosDesubModulo[4]);
                        informacionConvenioDTO.setNombreConvenio(datosDesubModulo[5]);
                        informacionConvenioDTO.setTipoCuentaDestino(datosDesubModulo[6]);
                        informacionConvenioDTO.setNumeroCuentaDestino(datosDesubModulo[7]);
                        informacionConvenioDTO.setControlRef1(datosDesubModulo[8]);
                        informacionConvenioDTO.setNombreRef1(datosDesubModulo[9]);
                        informacionConvenioDTO.setControlRef2(datosDesubModulo[10]);
                        informacionConvenioDTO.setNombreRef2(datosDesubModulo[11]);
                        informacionConvenioDTO.setPermiteMayorValor(datosDesubModulo[12]);
                        informacionConvenioDTO.setPermiteMenorValor(datosDesubModulo[13]);
                        informacionConvenioDTO.setPermiteValorenCeros(datosDesubModulo[14]);
                        informacionConvenioDTO.setPermiteValorExacto(datosDesubModulo[15]);
                        informacionConvenioDTO.setValidaFechas(datosDesubModulo[16]);
                        informacionConvenioDTO.setCantidadDiasVencimiento(datosDesubModulo[17]);
                        informacionConvenioDTO.setNumeroCuentaRecaudadora(datosDesubModulo[18]);
                        informacionConvenioDTO.setTipoCuentaRecaudadora(datosDesubModulo[19]);
                        informacionConvenioDTO.setFechaActual(datosDesubModulo[20]);
                        informacionConvenioDTO.setCodRespuesta("00");
                    }
                    else if (mensajeRespuesta.getString(39) == null || mensajeRespuesta.getString(63) == null)
                    {
                        informacionConvenioDTO.setCodRespuesta("99");
                        informacionConvenioDTO.setMensaje("Ocurrio un problema durante la transaccion - null");
                    }
                    else
                    {
                        informacionConvenioDTO.setCodRespuesta(mensajeRespuesta.getString(39));
                        informacionConvenioDTO.setMensaje(mensajeRespuesta.getString(63));
                    }
                }
                else
                {
                    informacionConvenioDTO.setCodRespuesta("99");
                    informacionConvenioDTO.setMensaje("No se establecio comunicación con el servidor");
                }
            }
            catch (System.Exception exception)
            {
                informacionConvenioDTO.setCodRespuesta("99");
                informacionConvenioDTO.setMensaje("Ocurrio una falla durante la transacción");
                java.lang.Throwable.instancehelper_printStackTrace(exception);
            }
            finally
            {
                if (channel != null)
                {
                    try
                    {
                        channel.disconnect();
                    }
                    catch (IOException iOException)
                    {
                        Logger.getLogger(typeof(RecaudoZenrolix).FullName).log(Level.SEVERE, null, iOException);
                    }
                }
            }
            return informacionConvenioDTO;
        }

        /// <summary>
        /// Overload of the agreement lookup under processing code 7793 that also sends the account
        /// type in field 25 and the terminal in field 41. Parsing of the 21 "@"-separated positions
        /// and the CodRespuesta rules match the one-argument overload.
        /// </summary>
        public virtual InformacionConvenioDTO consultarInfoConvenioCodConvenio(string codigoConvenio, string tipodecuenta, string terminal)
        {
            InformacionConvenioDTO informacionConvenioDTO = new InformacionConvenioDTO();
            try
            {
                ISOMsg req = new ISOMsg();
                req.setMTI("0220");
                req.set(new ISOField(3, "7793"));
                req.set(new ISOField(7, ISODate.getTime(new java.util.Date())));
                req.set(new ISOField(11, ISOUtil.zeropad("1", 6)));
                req.set(new ISOField(25, tipodecuenta));
                req.set(new ISOField(41, terminal));
                req.set(new ISOField(62, codigoConvenio));
                ISOMsg mensajeRespuesta = channel.sendAndReceive(req);
                if (mensajeRespuesta != null)
                {
                    if (mensajeRespuesta.getString(39).Equals("00"))
                    {
                        string[] datosDesubModulo = StringUtil.separar(mensajeRespuesta.getString(63), "@");
                        informacionConvenioDTO.setConsecutivo(datosDesubModulo[0]);
                        informacionConvenioDTO.setCodigoEntidad(datosDesubModulo[1]);
                        informacionConvenioDTO.setCodigoOficina(datosDesubModulo[2]);
                        informacionConvenioDTO.setCodigoConvenio(datosDesubModulo[3]);
                        informacionConvenioDTO.setCodigoIAC(datosDesubModulo[4]);
                        informacionConvenioDTO.setNombreConvenio(datosDesubModulo[5]);
                        informacionConvenioDTO.setTipoCuentaDestino(datosDesubModulo[6]);
                        informacionConvenioDTO.setNumeroCuentaDestino(datosDesubModulo[7]);
                        informacionConvenioDTO.setControlRef1(datosDesubModulo[8]);
                        informacionConvenioDTO.setNombreRef1(datosDesubModulo[9]);
                        informacionConvenioDTO.setControlRef2(datosDesubModulo[10]);
                        informacionConvenioDTO.setNombreRef2(datosDesubModulo[11]);
                        informacionConvenioDTO.setPermiteMayorValor(datosDesubModulo[12]);
                        informacionConvenioDTO.setPermiteMenorValor(datosDesubModulo[13]);
                        informacionConvenioDTO.setPermiteValorenCeros(datosDesubModulo[14]);
                        informacionConvenioDTO.setPermiteValorExacto(datosDesubModulo[15]);
                        informacionConvenioDTO.setValidaFechas(datosDesubModulo[16]);
                        informacionConvenioDTO.setCantidadDiasVencimiento(datosDesubModulo[17]);
                        informacionConvenioDTO.setNumeroCuentaRecaudadora(datosDesubModulo[18]);
                        informacionConvenioDTO.setTipoCuentaRecaudadora(datosDesubModulo[19]);
                        informacionConvenioDTO.setFechaActual(datosDesubModulo[20]);
                        informacionConvenioDTO.setCodRespuesta("00");
                    }
                    else if (mensajeRespuesta.getString(39) == null || mensajeRespuesta.getString(63) == null)
                    {
                        informacionConvenioDTO.setCodRespuesta("99");
                        informacionConvenioDTO.setMensaje("Ocurrio un problema durante la transaccion");
                    }
                    else
                    {
                        informacionConvenioDTO.setCodRespuesta(mensajeRespuesta.getString(39));
                        informacionConvenioDTO.setMensaje(mensajeRespuesta.getString(63));
                    }
                }
                else
                {
                    informacionConvenioDTO.setCodRespuesta("99");
                    informacionConvenioDTO.setMensaje("No se establecio comunicación con el servidor");
                }
            }
            catch (System.Exception exception)
            {
                informacionConvenioDTO.setCodRespuesta("99");
                informacionConvenioDTO.setMensaje("Ocurrio una falla durante la transaccion");
                java.lang.Throwable.instancehelper_printStackTrace(exception);
            }
            finally
            {
                if (channel != null)
                {
                    try
                    {
                        channel.disconnect();
                    }
                    catch (IOException iOException)
                    {
                        Logger.getLogger(typeof(RecaudoZenrolix).FullName).log(Level.SEVERE, null, iOException);
                    }
                }
            }
            return informacionConvenioDTO;
        }

        /// <summary>
        /// Agreement lookup by IAC under processing code 7790. It returns the same 21-position
        /// InformacionConvenioDTO as the other lookups. consultarConvenioIAC, by contrast, reads a
        /// ":"-separated 16-position payload and sets IdError instead of CodRespuesta.
        /// </summary>
        public virtual InformacionConvenioDTO consultarInfoConvenioIACConvenio(string iac)
        {
            InformacionConvenioDTO informacionConvenioDTO = new InformacionConvenioDTO();
            try
            {
                ISOMsg req = new ISOMsg();
                req.setMTI("0220");
                req.set(new ISOField(3, "7790"));
                req.set(new ISOField(7, ISODate.getTime(new java.util.Date())));
                req.set(new ISOField(11, ISOUtil.zeropad("1", 6)));
                req.set(new ISOField(62, iac));
                ISOMsg mensajeRespuesta = channel.sendAndReceive(req);
                if (mensajeRespuesta != null)
                {
                    if (mensajeRespuesta.getString(39).Equals("00"))
                    {
                        string[] datosDesubModulo = StringUtil.separar(mensajeRespuesta.getString(63), "@");
                        informacionConvenioDTO.setConsecutivo(datosDesubModulo[0]);
                        informacionConvenioDTO.setCodigoEntidad(datosDesubModulo[1]);
                        informacionConvenioDTO.setCodigoOficina(datosDesubModulo[2]);
                        informacionConvenioDTO.setCodigoConvenio(datosDesubModulo[3]);
                        informacionConvenioDTO.setCodigoIAC(datosDesubModulo[4]);
                        informacionConvenioDTO.setNombreConvenio(datosDesubModulo[5]);
                        informacionConvenioDTO.setTipoCuentaDestino(datosDesubModulo[6]);
                        informacionConvenioDTO.setNumeroCuentaDestino(datosDesubModulo[7]);
                        informacionConvenioDTO.setControlRef1(datosDesubModulo[8]);
                        informacionConvenioDTO.setNombreRef1(datosDesubModulo[9]);
                        informacionConvenioDTO.setControlRef2(datosDesubModulo[10]);
                        informacionConvenioDTO.setNombreRef2(datosDesubModulo[11]);
                        informacionConvenioDTO.setPermiteMayorValor(datosDesubModulo[12]);
                        informacionConvenioDTO.setPermiteMenorValor(datosDesubModulo[13]);
                        informacionConvenioDTO.setPermiteValorenCeros(datosDesubModulo[14]);
                        informacionConvenioDTO.setPermiteValorExacto(datosDesubModulo[15]);
                        informacionConvenioDTO.setValidaFechas(datosDesubModulo[16]);
                        informacionConvenioDTO.setCantidadDiasVencimiento(datosDesubModulo[17]);
                        informacionConvenioDTO.setNumeroCuentaRecaudadora(datosDesubModulo[18]);
                        informacionConvenioDTO.setTipoCuentaRecaudadora(datosDesubModulo[19]);
                        informacionConvenioDTO.setFechaActual(datosDesubModulo[20]);
                        informacionConvenioDTO.setCodRespuesta("00");
                    }
                    else if (mensajeRespuesta.getString(39) == null || mensajeRespuesta.getString(63) == null)
                    {
                        informacionConvenioDTO.setCodRespuesta("99");
                        informacionConvenioDTO.setMensaje("Ocurrio un problema durante la transaccion");
                    }
                    else
                    {
                        informacionConvenioDTO.setCodRespuesta(mensajeRespuesta.getString(39));
                        informacionConvenioDTO.setMensaje(mensajeRespuesta.getString(63));
                    }
                }
                else
                {
                    informacionConvenioDTO.setCodRespuesta("99");
                    informacionConvenioDTO.setMensaje("No se establecio comunicación con el servidor");
                }
            }
            catch (System.Exception exception)
            {
                informacionConvenioDTO.setCodRespuesta("99");
                informacionConvenioDTO.setMensaje("Ocurrio una falla durante la transaccion");
                java.lang.Throwable.instancehelper_printStackTrace(exception);
            }
            finally
            {
                if (channel != null)
                {
                    try
                    {
                        channel.disconnect();
                    }
                    catch (IOException iOException)
                    {
                        Logger.getLogger(typeof(RecaudoZenrolix).FullName).log(Level.SEVERE, null, iOException);
                    }
                }
            }
            return informacionConvenioDTO;
        }

        /// <summary>
        /// Posts a payment for an agreement held in a RecaudoZenrolixDTO, such as the one
        /// consultarConvenioIAC returns. It returns null if an exception occurs before the response
        /// DTO is created, for example a fecha that doesn't parse or a null agreement code.
        /// Otherwise Estado is "00" with transaction id, stub, date and time on success, "91" with
        /// field 63 as the error on any rejection, or "99" when no reply came back.
        /// </summary>
        public virtual ResponseZenrolixDTO pagarWithIAC(UsuarioDTO usuarioDTO, RecaudoZenrolixDTO request, string referencia1, string referencia2, string valor, string fecha, string trace, string celular)
        {
            java.lang.System.@out.println("Se ingresa a pagarWithIAC desde la dll");
            ResponseZenrolixDTO responseZenrolixDTO = null;
            // fecha arrives as ddMMyyyy and field 46 carries it as yyyyMMdd; parsing with the
            // first formatter and formatting with the second does that reordering. A blank fecha
            // leaves fechaPago at "00000000".
            SimpleDateFormat sdfBusqueda = new SimpleDateFormat("ddMMyyyy");
            SimpleDateFormat sdfParse = new SimpleDateFormat("yyyyMMdd");
            string fechaPago = "00000000";
            try
            {
                string newvalor;
                // Converts the amount to cents without decimal separator. "12.50" becomes "1250",
                // and "150" becomes "15000". Only the first "." is removed, and the digits after
                // it are right-padded to two, so "12.5" becomes "1250". The result is then left-padded
                // to 12 digits, so "1250" is sent as "000000001250".
                if (valor.IndexOf('.') > 0)
                {
                    newvalor = valor.Substring(0, valor.IndexOf('.')) + ISOUtil.zeropadRight(valor.Substring(valor.IndexOf('.') + 1), 2);
                }
                else
                {
                    newvalor = valor + "00";
                }
                if (fecha.Trim().Length > 0)
                    fechaPago = sdfParse.format(sdfBusqueda.parse(fecha));
                // This check comes after the conversion, so for the literal "00000000" today's
                // date in yyyyMMdd replaces what the conversion produced. fecha is not trimmed for
                // this comparison, and a null fecha has already thrown at the Trim call above.
                if (fecha.Equals("00000000"))
                    fechaPago = sdfParse.format(new java.util.Date());
                ISOMsg mensajePago = new ISOMsg();
                mensajePago.setMTI("0220");
                mensajePago.set(new ISOField(2, request.getNumeroCuentaDestino()));
                // The processing code depends on whether the agreement code equals its IAC code:
                // equal sends 383840, different sends 383838. pagar and pagoAlterno apply the same
                // rule.
                if (request.getCodigoConvenio().Equals(request.getCodigoIAC()))
                {
                    java.lang.System.@out.println("conectando al formatter 383840");
                    mensajePago.set(new ISOField(3, "383840"));
                }
                else
                {
                    java.lang.System.@out.println("Conectando al formatter 383838");
                    mensajePago.set(new ISOField(3, "383838"));
                }
                // zeropad pads the amount string to the 12 digits of field 4, so "1250" becomes
                // "000000001250". A string longer than 12 characters makes zeropad throw, and the
                // method returns null.
                mensajePago.set(new ISOField(4, ISOUtil.zeropad(newvalor, 12)));
                mensajePago.set(new ISOField(7, ISODate.getDateTime(new java.util.Date())));
                // trace comes from the caller and is sent unchanged as field 11, unlike the
                // lookups, which always send "000001".
                mensajePago.set(new ISOField(11, trace));
                mensajePago.set(new ISOField(27, request.getTipoCuentaDestino()));
                mensajePago.set(new ISOField(32, usuarioDTO.getComercioId()));
                // The collecting account number goes out twice, in field 34 and again in field 63,
                // and its type travels in field 66.
                mensajePago.set(new ISOField(34, request.getNumeroCuentaRecaudadora()));
                mensajePago.set(new ISOField(41, usuarioDTO.getTerminalId()));
                mensajePago.set(new ISOField(42, usuarioDTO.getPuntodeventaId()));
                mensajePago.set(new ISOField(43, usuarioDTO.getClave()));
                mensajePago.set(new ISOField(46, fechaPago));
                mensajePago.set(new ISOField(55, request.getCodigoConvenio()));
                mensajePago.set(new ISOField(56, request.getCodigoEntidad()));
                mensajePago.set(new ISOField(57, request.getCodigoIAC()));
                mensajePago.set(new ISOField(61, referencia1));
                mensajePago.set(new ISOField(62, referencia2));
                mensajePago.set(new ISOField(63, request.getNumeroCuentaRecaudadora()));
                mensajePago.set(new ISOField(66, request.getTipoCuentaRecaudadora()));
                mensajePago.set(new ISOField(122, celular));
                mensajePago.set(new ISOField(123, request.getNombreConvenio()));
                java.lang.System.@out.println("Enviando datos...");
                ISOMsg isoResponse = channel.sendAndReceive(mensajePago);
                // The response DTO is created only after sendAndReceive returns. An exception
                // before this point makes the method return null; one afterwards returns the
                // partly filled DTO. For example, a "00" reply whose field 63 has no space throws
                // at index [1] below and returns Estado "00" with IdTransaccion and Talon set but
                // no date or time.
                responseZenrolixDTO = new ResponseZenrolixDTO();
                if (isoResponse != null)
                {
                    java.lang.System.@out.println("Se recibio respuesta");
                    // Estado first takes the server's field 39. On a rejection it is overwritten
                    // with "91", so the server's own code is not kept in the result.
                    responseZenrolixDTO.setEstado(isoResponse.getString(39));
                    if (isoResponse.getString(39).Equals("00"))
                    {
                        responseZenrolixDTO.setIdTransaccion(isoResponse.getString(37));
                        responseZenrolixDTO.setTalon(isoResponse.getString(62));
                        // On success field 63 is read as time, a space, then date: the part before
                        // the first space becomes Hora and the part after it Fecha. Java's split
                        // drops trailing empty strings, so a value ending in a space also has no
                        // index 1.
                        responseZenrolixDTO.setFecha(java.lang.String.instancehelper_split(isoResponse.getString(63), " ")[1]);
                        responseZenrolixDTO.setHora(java.lang.String.instancehelper_split(isoResponse.getString(63), " ")[0]);
                    }
                    else
                    {
                        responseZenrolixDTO.setEstado("91");
                        responseZenrolixDTO.setError(isoResponse.getString(63));
                    }
                }
                else
                {
                    java.lang.System.@out.println("Respuesta nula");
                    responseZenrolixDTO.setEstado("99");
                    responseZenrolixDTO.setError("NO SE RECIBIO RESPUESTA");
                }
            }
            catch (System.Exception exception)
            {
                // No DTO is built here, so the caller gets null or the partial DTO described
                // above.
                java.lang.System.@out.println("Ocurrio una excepcion [pagarWithIAC]");
                java.lang.Throwable.instancehelper_printStackTrace(exception, logger.getPrintStream());
            }
            finally
            {
                if (channel != null)
                {
                    try
                    {
                        channel.disconnect();
                    }
                    catch (IOException iOException)
                    {
                        Logger.getLogger(typeof(RecaudoZenrolix).FullName).log(Level.SEVERE, null, iOException);
                    }
                }
            }
            return responseZenrolixDTO;
        }

        /// <summary>
        /// Same payment flow and result codes as pagarWithIAC, with three differences: the amount
        /// parsing described below, no replacement of "00000000" by today's date, and a null
        /// referencia2 sent as an empty field 62.
        /// </summary>
        public virtual ResponseZenrolixDTO pagar(UsuarioDTO usuarioDTO, RecaudoZenrolixDTO request, string referencia1, string referencia2, string valor, string fecha, string trace, string celular)
        {
            java.lang.System.@out.println("Se ingresa a pagarWithIAC desde la dll");
            ResponseZenrolixDTO responseZenrolixDTO = null;
            SimpleDateFormat sdfBusqueda = new SimpleDateFormat("ddMMyyyy");
            SimpleDateFormat sdfParse = new SimpleDateFormat("yyyyMMdd");
            string fechaPago = "00000000";
            try
            {
                // "12.50" and "12.5" become "1250", which is sent as "000000001250". A value
                // without "." throws here, so the method returns null.
                string newvalor = valor.Substring(0, valor.IndexOf('.')) + ISOUtil.zeropadRight(valor.Substring(valor.IndexOf('.') + 1), 2);
                // A blank fecha keeps "00000000" in field 46; any other value must parse as
                // ddMMyyyy or the method returns null.
                if (fecha.Trim().Length > 0)
                    fechaPago = sdfParse.format(sdfBusqueda.parse(fecha));
                ISOMsg mensajePago = new ISOMsg();
                mensajePago.setMTI("0220");
                mensajePago.set(new ISOField(2, request.getNumeroCuentaDestino()));
                if (request.getCodigoConvenio().Equals(request.getCodigoIAC()))
                {
                    java.lang.System.@out.println("conectando al formatter 383840");
                    mensajePago.set(new ISOField(3, "383840"));
                }
                else
                {
                    java.lang.System.@out.println("Conectando al formatter 383838");
                    mensajePago.set(new ISOField(3, "383838"));
                }
                mensajePago.set(new ISOField(4, ISOUtil.zeropad(newvalor, 12)));
                mensajePago.set(new ISOField(7, ISODate.getDateTime(new java.util.Date())));
                mensajePago.set(new ISOField(11, trace));
                mensajePago.set(new ISOField(27, request.getTipoCuentaDestino()));
                mensajePago.set(new ISOField(32, usuarioDTO.getComercioId()));
                mensajePago.set(new ISOField(34, request.getNumeroCuentaRecaudadora()));
                mensajePago.set(new ISOField(41, usuarioDTO.getTerminalId()));
                mensajePago.set(new ISOField(42, usuarioDTO.getPuntodeventaId()));
                mensajePago.set(new ISOField(43, usuarioDTO.getClave()));
                mensajePago.set(new ISOField(46, fechaPago));
                mensajePago.set(new ISOField(55, request.getCodigoConvenio()));
                mensajePago.set(new ISOField(56, request.getCodigoEntidad()));
                mensajePago.set(new ISOField(57, request.getCodigoIAC()));
                mensajePago.set(new ISOField(61, referencia1));
                // Only this method substitutes "" for a null referencia2; referencia1 and celular
                // go out as given.
                mensajePago.set(new ISOField(62, referencia2 != null ? referencia2 : ""));
                mensajePago.set(new ISOField(63, request.getNumeroCuentaRecaudadora()));
                mensajePago.set(new ISOField(66, request.getTipoCuentaRecaudadora()));
                mensajePago.set(new ISOField(122, celular));
                mensajePago.set(new ISOField(123, request.getNombreConvenio()));
                java.lang.System.@out.println("Enviando datos...");
                ISOMsg isoResponse = channel.sendAndReceive(mensajePago);
                responseZenrolixDTO = new ResponseZenrolixDTO();
                if (isoResponse != null)
                {
                    java.lang.System.@out.println("Se recibio respuesta");
                    responseZenrolixDTO.setEstado(isoResponse.getString(39));
                    if (isoResponse.getString(39).Equals("00"))
                    {
                        responseZenrolixDTO.setIdTransaccion(isoResponse.getString(37));
                        responseZenrolixDTO.setTalon(isoResponse.getString(62));
                        responseZenrolixDTO.setFecha(java.lang.String.instancehelper_split(isoResponse.getString(63), " ")[1]);
                        responseZenrolixDTO.setHora(java.lang.String.instancehelper_split(isoResponse.getString(63), " ")[0]);
                    }
                    else
                    {
                        responseZenrolixDTO.setEstado("91");
                        responseZenrolixDTO.setError(isoResponse.getString(63));
                    }
                }
                else
                {
                    java.lang.System.@out.println("Respuesta nula");
                    responseZenrolixDTO.setEstado("99");
                    responseZenrolixDTO.setError("NO SE RECIBIO RESPUESTA");
                }
            }
            catch (System.Exception exception)
            {
                java.lang.System.@out.println("Ocurrio una excepcion [pagarWithIAC]");
                java.lang.Throwable.instancehelper_printStackTrace(exception, logger.getPrintStream());
            }
            finally
            {
                if (channel != null)
                {
                    try
                    {
                        channel.disconnect();
                    }
                    catch (IOException iOException)
                    {
                        Logger.getLogger(typeof(RecaudoZenrolix).FullName).log(Level.SEVERE, null, iOException);
                    }
                }
            }
            return responseZenrolixDTO;
        }

        /// <summary>
        /// Posts a payment for an agreement held in an InformacionConvenioDTO, such as the
        /// 21-position lookups return. It differs from pagarWithIAC in four ways: the amount
        /// parsing, field 46 always carrying today's date, a fixed field 122, and Estado keeping
        /// the server's field 39 code on a rejection.
        /// </summary>
        public virtual ResponseZenrolixDTO pagoAlterno(UsuarioDTO usuarioDTO, InformacionConvenioDTO request, string referencia1, string referencia2, string valor, string fecha, string trace, string numerocelular)
        {
            ResponseZenrolixDTO responseZenrolixDTO = null;
            SimpleDateFormat sdfBusqueda = new SimpleDateFormat("yyyy-MM-dd");
            SimpleDateFormat sdfParse = new SimpleDateFormat("yyyyMMdd");
            try
            {
                string newvalor;
                // A whole number that fits an int gets "00" appended, so "150" becomes "15000".
                // Anything else is split on a literal "." (the regex "[.]") and the decimal part
                // is right-padded to two digits, so "12.5" becomes "1250". A whole number beyond
                // int range, such as "3000000000", fails parseInt and has no ".", so parts[1]
                // throws and the method returns null.
                try
                {
                    java.lang.Integer.parseInt(valor);
                    newvalor = valor + "00";
                }
                catch (java.lang.NumberFormatException)
                {
                    // parts[0] is used as is. For "0.5" that gives "0" plus "50", i.e. "050",
                    // which zeropad later sends as "000000000050".
                    string[] parts = java.lang.String.instancehelper_split(valor, "[.]");
                    string zeros = ISOUtil.zeropadRight(parts[1], 2);
                    newvalor = parts[0] + zeros;
                    logger.log(getClass().getName() + " ARRAY " + newvalor);
                }
                // A non-blank fecha that doesn't parse as yyyy-MM-dd throws here and the method
                // returns null. The converted text is not stored anywhere.
                if (fecha.Trim().Length > 0)
                    sdfParse.format(sdfBusqueda.parse(fecha));
                ISOMsg mensajePago = new ISOMsg();
                mensajePago.setMTI("0220");
                if (request.getCodigoConvenio().Equals(request.getCodigoIAC()))
                {
                    mensajePago.set(new ISOField(3, "383840"));
                }
                else
                {
                    mensajePago.set(new ISOField(3, "383838"));
                }
                mensajePago.set(new ISOField(4, ISOUtil.zeropad(newvalor, 12)));
                mensajePago.set(new ISOField(7, ISODate.getDateTime(new java.util.Date())));
                mensajePago.set(new ISOField(11, trace));
                mensajePago.set(new ISOField(32, usuarioDTO.getComercioId()));
                mensajePago.set(new ISOField(41, usuarioDTO.getTerminalId()));
                mensajePago.set(new ISOField(42, usuarioDTO.getPuntodeventaId()));
                mensajePago.set(new ISOField(43, usuarioDTO.getClave()));
                // Field 46 is always today's date as yyyyMMdd, whatever fecha held.
                mensajePago.set(new ISOField(46, sdfParse.format(new java.util.Date())));
                mensajePago.set(new ISOField(55, request.getCodigoConvenio()));
                mensajePago.set(new ISOField(56, request.getCodigoEntidad()));
                mensajePago.set(new ISOField(57, request.getCodigoIAC()));
                // Fields 2, 27 and 34 are set after higher-numbered ones. ISOMsg keys fields by
                // number, so the order of these calls does not change the message sent.
                mensajePago.set(new ISOField(2, request.getNumeroCuentaDestino()));
                mensajePago.set(new ISOField(27, request.getTipoCuentaDestino()));
                mensajePago.set(new ISOField(61, referencia1));
                mensajePago.set(new ISOField(62, referencia2));
                mensajePago.set(new ISOField(63, request.getNumeroCuentaRecaudadora()));
                mensajePago.set(new ISOField(66, request.getTipoCuentaRecaudadora()));
                mensajePago.set(new ISOField(34, request.getNumeroCuentaRecaudadora()));
                // Field 122 is a fixed ten-zero value here, where the other payment methods send
                // the caller's celular argument.
                mensajePago.set(new ISOField(122, "0000000000"));
                mensajePago.set(new ISOField(123, request.getNombreConvenio()));
                java.lang.System.@out.println("Enviando datos...");
                ISOMsg isoResponse = channel.sendAndReceive(mensajePago);
                responseZenrolixDTO = new ResponseZenrolixDTO();
                if (isoResponse != null)
                {
                    java.lang.System.@out.println("Se recibio respuesta");
                    responseZenrolixDTO.setEstado(isoResponse.getString(39));
                    if (isoResponse.getString(39).Equals("00"))
                    {
                        responseZenrolixDTO.setIdTransaccion(isoResponse.getString(37));
                        responseZenrolixDTO.setTalon(isoResponse.getString(62));
                        responseZenrolixDTO.setFecha(java.lang.String.instancehelper_split(isoResponse.getString(63), " ")[1]);
                        responseZenrolixDTO.setHora(java.lang.String.instancehelper_split(isoResponse.getString(63), " ")[0]);
                    }
                    else
                    {
                        // Unlike pagar and pagarWithIAC, Estado keeps the server's field 39 code
                        // on a rejection instead of being replaced by "91".
                        responseZenrolixDTO.setError(isoResponse.getString(63));
                    }
                }
                else
                {
                    java.lang.System.@out.println("Respuesta nula");
                    responseZenrolixDTO.setEstado("99");
                    responseZenrolixDTO.setError("NO SE RECIBIO RESPUESTA");
                }
            }
            catch (System.Exception exception)
            {
                java.lang.System.@out.println("Ocurrio una excepcion [pagarWithIAC]");
                java.lang.Throwable.instancehelper_printStackTrace(exception, logger.getPrintStream());
            }
            finally
            {
                if (channel != null)
                {
                    try
                    {
                        channel.disconnect();
                    }
                    catch (IOException iOException)
                    {
                        Logger.getLogger(typeof(RecaudoZenrolix).FullName).log(Level.SEVERE, null, iOException);
                    }
                }
            }
            return responseZenrolixDTO;
        }

        /// <summary>
        /// Static and shared by every instance. It is null until the first constructor call, and
        /// each constructor assigns the LogSocketListener instance again. Every method here is an
        /// instance method, so a constructor has always run before any of them uses it.
        /// </summary>
        private static LogSocketListener logger = null;
    }
}
