/* r_rl78_can_sfr.h : plain register map of the CAN controller, only the registers that
 * r_rl78_can_drv.c writes. Check the addresses against the device's hardware manual. */
#ifndef R_RL78_CAN_SFR_H
#define R_RL78_CAN_SFR_H

#include <stdint.h>

#define CAN_SFR16(addr)     (*(volatile uint16_t *)(addr))

#define CAN_GCFGL           CAN_SFR16(0xF0300U)
#define CAN_GCFGH           CAN_SFR16(0xF0302U)
#define CAN_GCTRL           CAN_SFR16(0xF0304U)
#define CAN_C0CFGL          CAN_SFR16(0xF05A0U)
#define CAN_C0CFGH          CAN_SFR16(0xF05A2U)
#define CAN_C0CTRL          CAN_SFR16(0xF05A4U)
#define CAN_C0CTRH          CAN_SFR16(0xF05A6U)
#define CAN_GAFLCFG         CAN_SFR16(0xF0322U)
#define CAN_GAFLIDL         CAN_SFR16(0xF0400U)
#define CAN_GAFLIDH         CAN_SFR16(0xF0402U)
#define CAN_GAFLML          CAN_SFR16(0xF0404U)
#define CAN_GAFLMH          CAN_SFR16(0xF0406U)
#define CAN_GAFLPL          CAN_SFR16(0xF0408U)
#define CAN_GAFLPH          CAN_SFR16(0xF040AU)
#define CAN_RMNB            CAN_SFR16(0xF0324U)
#define CAN_RFCC0           CAN_SFR16(0xF0338U)
#define CAN_RFCC1           CAN_SFR16(0xF033AU)
#define CAN_CFCCL0          CAN_SFR16(0xF0348U)
#define CAN_CFCCH0          CAN_SFR16(0xF034AU)
#define CAN_TMIEC           CAN_SFR16(0xF0390U)

#endif
