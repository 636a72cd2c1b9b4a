/*
 * Reads values from a native library through three P/Invoke imports and prints them: temperatures
 * for indices 1 and 2, voltages for 1 to 8, and fan speeds for 1 and 2. Each group is read before
 * it is printed, then the program waits for input.
 */
using System;
using System.Runtime.InteropServices;

namespace CSharpSample
{
    class Program
    {
        /// <summary>
        /// All three imports share one signature, an int index in and a float out, and bind by
        /// exact export name, so a missing export fails at its first call rather than at startup.
        /// </summary>
        [DllImport("Hardware Monitor.dll", EntryPoint = "HWMVoltage_Get")]
        public static extern float HWMVoltage_Get(int kind);

        [DllImport("Hardware Monitor.dll", EntryPoint = "HWMFanSpeed_Get")]
        public static extern float HWMFanSpeed_Get(int kind);

        [DllImport("Hardware Monitor.dll", EntryPoint = "HWMTemperature_Get")]
        public static extern float HWMTemperature_Get(int kind);

        static void Main(string[] args)
        {
            //Example of Get Temperature
            float temp1 = HWMTemperature_Get(1);
            float temp2 = HWMTemperature_Get(2);
            Console.WriteLine("Temp1:   '{0}' ", temp1);
            Console.WriteLine("Temp2:      '{0}' ", temp2);

            //Example of Get Voltage
            float voltage_v1 = HWMVoltage_Get(1);
            float voltage_v2 = HWMVoltage_Get(2);
            float voltage_v3 = HWMVoltage_Get(3);
            float voltage_v4 = HWMVoltage_Get(4);
            float voltage_v5 = HWMVoltage_Get(5);
            float voltage_v6 = HWMVoltage_Get(6);
            float voltage_v7 = HWMVoltage_Get(7);
            float voltage_v8 = HWMVoltage_Get(8);
            Console.WriteLine("V1:   '{0}' ", voltage_v1);
            Console.WriteLine("V2:   '{0}' ", voltage_v2);
            Console.WriteLine("V3:   '{0}' ", voltage_v3);
            Console.WriteLine("V4:   '{0}' ", voltage_v4);
            Console.WriteLine("V5:   '{0}' ", voltage_v5);
            Console.WriteLine("V6:   '{0}' ", voltage_v6);
            Console.WriteLine("V7:   '{0}' ", voltage_v7);
            Console.WriteLine("V8:   '{0}' ", voltage_v8);
            // The embedded newline plus WriteLine's own leaves a blank line after the separator.
            Console.WriteLine("========================================\n");

            //Example of Get Fan Speed
            float fan1 = HWMFanSpeed_Get(1);
            float fan2 = HWMFanSpeed_Get(2);
            Console.WriteLine("Fan1:   '{0}' ", fan1);
            Console.WriteLine("Fan2:   '{0}' ", fan2);
            Console.WriteLine("========================================\n");
            // Blocks until a line is entered, keeping the console open.
            Console.ReadLine();
        }
    }
}
