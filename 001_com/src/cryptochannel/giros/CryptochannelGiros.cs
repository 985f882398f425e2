/*
 * Sends one test ISO 8583 message over a Triple DES channel to a fixed host and port, using the
 * ISO87A packager. The flow is connect, send one 0220 message carrying only field 120, wait for
 * one reply, then disconnect. Java exceptions are printed, and any other exception is rethrown.
 */
namespace cryptochannel.giros {
    using System;
    
    
    public class CryptochannelGiros : global::java.lang.Object {
        
        public static void main(string[] args) {
            global::com.bridator.iso.crypto.channel.TripleDESAsciiChannel c;
            try {
                c = new global::com.bridator.iso.crypto.channel.TripleDESAsciiChannel("203.0.113.10", 9087, new global::org.jpos.iso.packager.ISO87APackager());
                // 60000 milliseconds is one minute; it is set before connect is called.
                c.setTimeout(60000);
                c.connect();
                global::org.jpos.iso.ISOMsg m = new global::org.jpos.iso.ISOMsg();
                m.setMTI("0220");
                m.set(120, "CCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCCC");
                c.send(m);
                // The reply is read but not used, so this only checks that an answer arrives
                // within the timeout.
                c.receive();
                c.disconnect();
            }
            catch (global::System.Exception t) {
                // MapException returns null when the .NET exception does not map to
                // java.lang.Exception. The bare throw then rethrows it unchanged.
                global::java.lang.Exception e = global::IKVM.Runtime.ByteCodeHelper.MapException< global::java.lang.Exception>(t, global::IKVM.Runtime.ByteCodeHelper.MapFlags.None);
                if (e == null) {
                    throw;
                }
                global::java.lang.Exception e1 = e;
                e1.printStackTrace();
            }
        }
		
        public CryptochannelGiros() {
        }
    }
}
