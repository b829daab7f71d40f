/*
 * Holds one row whose field names all end in an underscore and whose fields may all be null.
 * DOUBLE_ is a nullable decimal despite its name and LONG_ is a nullable long; they sit next to
 * the TEXT_, TEXT2_ and BYTEARRAY_ID_ strings.
 */
using System;

namespace GeSportModel.Application.SQLResults
{
    public class Temp_act_ru_variableDTO
    {
        public string ID_ { get; set; }
        public Nullable<decimal> REV_ { get; set; }
        public string TYPE_ { get; set; }
        public string NAME_ { get; set; }
        public string EXECUTION_ID_ { get; set; }
        public string PROC_INST_ID_ { get; set; }
        public string TASK_ID_ { get; set; }
        public string BYTEARRAY_ID_ { get; set; }
        public Nullable<decimal> DOUBLE_ { get; set; }
        public Nullable<long> LONG_ { get; set; }
        public string TEXT_ { get; set; }
        public string TEXT2_ { get; set; }
    }
}
