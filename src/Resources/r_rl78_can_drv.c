/* r_rl78_can_drv.c : CAN driver. Writes the generated configuration into the registers.
 * A plain stand-in written for this project in place of the device maker's driver, so that the
 * generated files compile. Check it against the maker's driver before use on a device. */
#include "[!FILEBASE].h"

void R_CAN_Init(void)
{
    uint16_t i;

    /* Global settings */
    CAN_GCFGL = (uint16_t)(CAN_CFG_TX_PRIORITY | (CAN_CFG_DLC_CHECK & CAN_GCFGL_DCE) |
                           (CAN_CFG_DLC_REPLACE & CAN_GCFGL_DRE) | (CAN_CFG_MIRROR & CAN_GCFGL_MME) |
                           CAN_CFG_CAN_CLOCK | CAN_CFG_TS_CLOCK | CAN_CFG_TS_PR);
    CAN_GCFGH = CAN_CFG_IT_PR;
    CAN_GCTRL = (uint16_t)((CAN_CFG_DLC_ERROR_IE & CAN_GCTRL_DEIE) | (CAN_CFG_MSG_LOST_IE & CAN_GCTRL_MEIE));

    /* Channel 0 bit timing and functions */
    CAN_C0CFGL = CAN_CFG_C0BAUDRATEL;
    CAN_C0CFGH = CAN_CFG_C0BAUDRATEH;
    CAN_C0CTRL = CAN_CFG_C0FUNCL;
    CAN_C0CTRH = CAN_CFG_C0FUNCH;

    /* Receive rule table */
    CAN_GAFLCFG = CAN_CFG_RX_RULE_NUM;
    for (i = 0U; i < CAN_CFG_RX_RULE_NUM; i++)
    {
        CAN_GAFLIDL = g_can_rx_rule_table[i][0];
        CAN_GAFLIDH = g_can_rx_rule_table[i][1];
        CAN_GAFLML = g_can_rx_rule_table[i][2];
        CAN_GAFLMH = g_can_rx_rule_table[i][3];
        CAN_GAFLPL = g_can_rx_rule_table[i][4];
        CAN_GAFLPH = g_can_rx_rule_table[i][5];
    }

    /* Receive buffers and FIFOs */
    CAN_RMNB = CAN_CFG_RX_BUF_NUM;
    CAN_RFCC0 = CAN_CFG_RXFIFO0;
    CAN_RFCC1 = CAN_CFG_RXFIFO1;
    CAN_CFCCL0 = CAN_CFG_TRFIFO0L;
    CAN_CFCCH0 = CAN_CFG_TRFIFO0H;

    /* Transmit buffer interrupts */
    CAN_TMIEC = CAN_CFG_TXBUF_IE;
}
